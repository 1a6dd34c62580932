' Resolves a fight between one visitor player and one home player. Three dice are rolled and
' shown, and the red die plus the two players' ratings choose the play-by-play line. A game
' misconduct on either side strikes that player from his roster grid and picks a teammate to take
' the major in his place. Each team's five-minute major then goes into the first free of its four
' penalty slots, slots whose clock reads 0:00 are emptied, and AwardingPP runs on the refreshed
' slots. All of this works through GameScreen fields: the names and flags read here are read only
' after Assignfightingpenalties returns, and the misconduct flags are cleared once substitutes are
' chosen.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its results are left in vpenname, hpenname, the
    ''' vpen/hpen slot fields, the roster grids and status arrays, pxp, Pensummary and the play
    ''' flags set at the end.
    ''' </summary>
    Sub Fightingtwoaction()
        ' Dice.Next(0, 10) yields 0 through 9, so each die has ten equally likely faces. Each
        ' value is copied to its label straight after the roll, so the labels always show this
        ' fight's dice.
        reddice = Dice.Next(0, 10)
        reddiceshow.Text = CStr(reddice)
        whitedice = Dice.Next(0, 10)
        whitediceshow.Text = CStr(whitedice)
        yellowdice = Dice.Next(0, 10)
        yellowdiceshow.Text = CStr(yellowdice)
        ' Called before any name, rating or misconduct flag is read below. The narration, the
        ' misconduct branches and the box slots all work on whatever state this call leaves
        ' behind.
        Assignfightingpenalties()
        ' The red die alone picks the narration. 0 to 5 (six faces in ten) ends the fight evenly,
        ' 6 (one in ten) favours the lower-rated player, and 7 to 9 (three in ten) favour the
        ' higher-rated one. Equal ratings take the Else branch, so on a tie the home player counts
        ' as the stronger one.
        If vpenrat > hpenrat Then
            If reddice < 6 Then
                ' This neutral line is the same in both rating branches. It replaces pxp's text,
                ' while the misconduct sentences further down are appended to it.
                pxp.Text = "The linesmen step in and bring the fight to an end... " & vpenname & " and " & hpenname & " head to the box..."
            ElseIf reddice = 6 Then
                ' Visitor rated higher and red die exactly 6: the home player, the weaker one, is
                ' described as winning.
                pxp.Text = "..." & "and " & hpenname & " is getting the upper hand on " & vpenname & " as the linesmen break things up..."
            Else
                ' Visitor rated higher and red die 7, 8 or 9: the visitor dominates. For example
                ' vpenrat 8, hpenrat 5 and red 8 land here.
                pxp.Text = "..." & "and " & vpenname & " is really working over " & hpenname & " as the linesmen break things up..."
            End If
        Else
            ' Reached when hpenrat is greater than or equal to vpenrat. It mirrors the branch
            ' above with the two names swapped.
            If reddice < 6 Then
                pxp.Text = "The linesmen step in and bring the fight to an end... " & vpenname & " and " & hpenname & " head to the box..."
            ElseIf reddice = 6 Then
                ' Home rated at least as high and red die 6: the visitor gets the edge.
                pxp.Text = "..." & "and " & vpenname & " is getting the upper hand on " & hpenname & " as the linesmen break things up..."
            Else
                ' Red die 7 to 9 with the home player rated at least as high. With equal ratings
                ' and red 9, the home player is the one described as winning.
                pxp.Text = "..." & "and " & hpenname & " is really working over " & vpenname & " as the linesmen break things up..."
            End If
        End If
        ' Plays once the narration text is set and before any misconduct sentence is appended to
        ' it.
        Fightendsound()
        ' Both keys start at 5, and a key keeps that value when its player's name matches no
        ' roster row. Otherwise it becomes column 1 of the matched row. The substitute search
        ' below uses it as the value a replacement's column 1 must equal.
        Dim vdremove As Integer = 5
        Dim hdremove As Integer = 5
        ' Three exclusive cases: both players got a misconduct, only the visitor did, or only the
        ' home player did. The both-sides case appends one shared sentence, while each single-side
        ' case names its own player.
        If vgamemisconduct = True And hgamemisconduct = True Then
            ' Each summary entry starts on a new line. It holds the period in brackets, antitime,
            ' element 1 of vraw or hraw, the player name and a fixed ten-minute misconduct label.
            Pensummary.AppendText(Environment.NewLine & "(" & CStr(period) & ") " & antitime & " " & vraw(1) & " " & vpenname & " - misconduct (10:00)")
            Pensummary.AppendText(Environment.NewLine & "(" & CStr(period) & ") " & antitime & " " & hraw(1) & " " & hpenname & " - misconduct (10:00)")
            ' Appended after the fight narration, so pxp shows both the fight and the ejection.
            pxp.Text = pxp.Text & " " & "Well, they're both getting misconducts and are done for the night..."
            ' Search order is visitor defense rows 0 to 9, then visitor offense rows 0 to 9. The
            ' first row whose column 0 equals vpenname is the only one changed, so a duplicate
            ' name further down is never marked. If no row matches, nothing is marked and vdremove
            ' stays 5.
            If vpenname = visitordefense(0, 0).Value Then
                ' Setting the status to "OUT" is what keeps this player out of the substitute
                ' search below. The INJstatus text records the reason for that row.
                vdstatus(0) = "OUT"
                vdINJstatus(0) = "Left game - Misconduct"
                ' The struck-out bold 6.75-point font marks the name cell on screen. The status
                ' arrays are what the search below actually tests.
                visitordefense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                ' Column 1 of the same row becomes the search key. If that cell holds 3, the
                ' search looks first for another visitor whose column 1 is 3.
                vdremove = visitordefense(1, 0).Value
            ElseIf vpenname = visitordefense(0, 1).Value Then
                vdstatus(1) = "OUT"
                vdINJstatus(1) = "Left game - Misconduct"
                visitordefense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 1).Value
            ElseIf vpenname = visitordefense(0, 2).Value Then
                vdstatus(2) = "OUT"
                vdINJstatus(2) = "Left game - Misconduct"
                visitordefense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 2).Value
            ElseIf vpenname = visitordefense(0, 3).Value Then
                vdstatus(3) = "OUT"
                vdINJstatus(3) = "Left game - Misconduct"
                visitordefense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 3).Value
            ElseIf vpenname = visitordefense(0, 4).Value Then
                vdstatus(4) = "OUT"
                vdINJstatus(4) = "Left game - Misconduct"
                visitordefense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 4).Value
            ElseIf vpenname = visitordefense(0, 5).Value Then
                vdstatus(5) = "OUT"
                vdINJstatus(5) = "Left game - Misconduct"
                visitordefense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 5).Value
            ElseIf vpenname = visitordefense(0, 6).Value Then
                vdstatus(6) = "OUT"
                vdINJstatus(6) = "Left game - Misconduct"
                visitordefense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 6).Value
            ElseIf vpenname = visitordefense(0, 7).Value Then
                vdstatus(7) = "OUT"
                vdINJstatus(7) = "Left game - Misconduct"
                visitordefense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 7).Value
            ElseIf vpenname = visitordefense(0, 8).Value Then
                vdstatus(8) = "OUT"
                vdINJstatus(8) = "Left game - Misconduct"
                visitordefense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 8).Value
            ElseIf vpenname = visitordefense(0, 9).Value Then
                vdstatus(9) = "OUT"
                vdINJstatus(9) = "Left game - Misconduct"
                visitordefense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 9).Value
            ElseIf vpenname = visitoroffense(0, 0).Value Then
                vostatus(0) = "OUT"
                voINJstatus(0) = "Left game - Misconduct"
                visitoroffense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 0).Value
            ElseIf vpenname = visitoroffense(0, 1).Value Then
                vostatus(1) = "OUT"
                voINJstatus(1) = "Left game - Misconduct"
                visitoroffense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 1).Value
            ElseIf vpenname = visitoroffense(0, 2).Value Then
                vostatus(2) = "OUT"
                voINJstatus(2) = "Left game - Misconduct"
                visitoroffense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 2).Value
            ElseIf vpenname = visitoroffense(0, 3).Value Then
                vostatus(3) = "OUT"
                voINJstatus(3) = "Left game - Misconduct"
                visitoroffense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 3).Value
            ElseIf vpenname = visitoroffense(0, 4).Value Then
                vostatus(4) = "OUT"
                voINJstatus(4) = "Left game - Misconduct"
                visitoroffense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 4).Value
            ElseIf vpenname = visitoroffense(0, 5).Value Then
                vostatus(5) = "OUT"
                voINJstatus(5) = "Left game - Misconduct"
                visitoroffense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 5).Value
            ElseIf vpenname = visitoroffense(0, 6).Value Then
                vostatus(6) = "OUT"
                voINJstatus(6) = "Left game - Misconduct"
                visitoroffense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 6).Value
            ElseIf vpenname = visitoroffense(0, 7).Value Then
                vostatus(7) = "OUT"
                voINJstatus(7) = "Left game - Misconduct"
                visitoroffense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 7).Value
            ElseIf vpenname = visitoroffense(0, 8).Value Then
                vostatus(8) = "OUT"
                voINJstatus(8) = "Left game - Misconduct"
                visitoroffense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 8).Value
            ElseIf vpenname = visitoroffense(0, 9).Value Then
                vostatus(9) = "OUT"
                voINJstatus(9) = "Left game - Misconduct"
                visitoroffense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 9).Value
            End If
            ' The home player is looked up separately, with the same defense-then-offense order
            ' and the same effects, and feeds hdremove.
            If hpenname = Homedefense(0, 0).Value Then
                hdstatus(0) = "OUT"
                hdINJstatus(0) = "Left game - Misconduct"
                Homedefense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 0).Value
            ElseIf hpenname = Homedefense(0, 1).Value Then
                hdstatus(1) = "OUT"
                hdINJstatus(1) = "Left game - Misconduct"
                Homedefense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 1).Value
            ElseIf hpenname = Homedefense(0, 2).Value Then
                hdstatus(2) = "OUT"
                hdINJstatus(2) = "Left game - Misconduct"
                Homedefense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 2).Value
            ElseIf hpenname = Homedefense(0, 3).Value Then
                hdstatus(3) = "OUT"
                hdINJstatus(3) = "Left game - Misconduct"
                Homedefense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 3).Value
            ElseIf hpenname = Homedefense(0, 4).Value Then
                hdstatus(4) = "OUT"
                hdINJstatus(4) = "Left game - Misconduct"
                Homedefense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 4).Value
            ElseIf hpenname = Homedefense(0, 5).Value Then
                hdstatus(5) = "OUT"
                hdINJstatus(5) = "Left game - Misconduct"
                Homedefense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 5).Value
            ElseIf hpenname = Homedefense(0, 6).Value Then
                hdstatus(6) = "OUT"
                hdINJstatus(6) = "Left game - Misconduct"
                Homedefense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 6).Value
            ElseIf hpenname = Homedefense(0, 7).Value Then
                hdstatus(7) = "OUT"
                hdINJstatus(7) = "Left game - Misconduct"
                Homedefense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 7).Value
            ElseIf hpenname = Homedefense(0, 8).Value Then
                hdstatus(8) = "OUT"
                hdINJstatus(8) = "Left game - Misconduct"
                Homedefense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 8).Value
            ElseIf hpenname = Homedefense(0, 9).Value Then
                hdstatus(9) = "OUT"
                hdINJstatus(9) = "Left game - Misconduct"
                Homedefense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 9).Value
            ElseIf hpenname = Homeoffense(0, 0).Value Then
                hostatus(0) = "OUT"
                hoINJstatus(0) = "Left game - Misconduct"
                Homeoffense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 0).Value
            ElseIf hpenname = Homeoffense(0, 1).Value Then
                hostatus(1) = "OUT"
                hoINJstatus(1) = "Left game - Misconduct"
                Homeoffense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 1).Value
            ElseIf hpenname = Homeoffense(0, 2).Value Then
                hostatus(2) = "OUT"
                hoINJstatus(2) = "Left game - Misconduct"
                Homeoffense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 2).Value
            ElseIf hpenname = Homeoffense(0, 3).Value Then
                hostatus(3) = "OUT"
                hoINJstatus(3) = "Left game - Misconduct"
                Homeoffense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 3).Value
            ElseIf hpenname = Homeoffense(0, 4).Value Then
                hostatus(4) = "OUT"
                hoINJstatus(4) = "Left game - Misconduct"
                Homeoffense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 4).Value
            ElseIf hpenname = Homeoffense(0, 5).Value Then
                hostatus(5) = "OUT"
                hoINJstatus(5) = "Left game - Misconduct"
                Homeoffense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 5).Value
            ElseIf hpenname = Homeoffense(0, 6).Value Then
                hostatus(6) = "OUT"
                hoINJstatus(6) = "Left game - Misconduct"
                Homeoffense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 6).Value
            ElseIf hpenname = Homeoffense(0, 7).Value Then
                hostatus(7) = "OUT"
                hoINJstatus(7) = "Left game - Misconduct"
                Homeoffense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 7).Value
            ElseIf hpenname = Homeoffense(0, 8).Value Then
                hostatus(8) = "OUT"
                hoINJstatus(8) = "Left game - Misconduct"
                Homeoffense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 8).Value
            ElseIf hpenname = Homeoffense(0, 9).Value Then
                hostatus(9) = "OUT"
                hoINJstatus(9) = "Left game - Misconduct"
                Homeoffense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 9).Value
            End If
        ElseIf vgamemisconduct = True Then
            ' Visitor-only case: same summary format as above, but only the visitor's line is
            ' written.
            Pensummary.AppendText(Environment.NewLine & "(" & CStr(period) & ") " & antitime & " " & vraw(1) & " " & vpenname & " - misconduct (10:00)")
            ' Names only the visitor; the home player's status is untouched in this branch.
            pxp.Text = pxp.Text & " " & vpenname & " is also getting a misconduct, and is done for the night..."
            ' Same lookup as in the both-sides branch. Only vdremove can change here, so hdremove
            ' stays 5.
            If vpenname = visitordefense(0, 0).Value Then
                vdstatus(0) = "OUT"
                vdINJstatus(0) = "Left game - Misconduct"
                visitordefense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 0).Value
            ElseIf vpenname = visitordefense(0, 1).Value Then
                vdstatus(1) = "OUT"
                vdINJstatus(1) = "Left game - Misconduct"
                visitordefense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 1).Value
            ElseIf vpenname = visitordefense(0, 2).Value Then
                vdstatus(2) = "OUT"
                vdINJstatus(2) = "Left game - Misconduct"
                visitordefense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 2).Value
            ElseIf vpenname = visitordefense(0, 3).Value Then
                vdstatus(3) = "OUT"
                vdINJstatus(3) = "Left game - Misconduct"
                visitordefense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 3).Value
            ElseIf vpenname = visitordefense(0, 4).Value Then
                vdstatus(4) = "OUT"
                vdINJstatus(4) = "Left game - Misconduct"
                visitordefense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 4).Value
            ElseIf vpenname = visitordefense(0, 5).Value Then
                vdstatus(5) = "OUT"
                vdINJstatus(5) = "Left game - Misconduct"
                visitordefense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 5).Value
            ElseIf vpenname = visitordefense(0, 6).Value Then
                vdstatus(6) = "OUT"
                vdINJstatus(6) = "Left game - Misconduct"
                visitordefense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 6).Value
            ElseIf vpenname = visitordefense(0, 7).Value Then
                vdstatus(7) = "OUT"
                vdINJstatus(7) = "Left game - Misconduct"
                visitordefense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 7).Value
            ElseIf vpenname = visitordefense(0, 8).Value Then
                vdstatus(8) = "OUT"
                vdINJstatus(8) = "Left game - Misconduct"
                visitordefense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 8).Value
            ElseIf vpenname = visitordefense(0, 9).Value Then
                vdstatus(9) = "OUT"
                vdINJstatus(9) = "Left game - Misconduct"
                visitordefense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitordefense(1, 9).Value
            ElseIf vpenname = visitoroffense(0, 0).Value Then
                vostatus(0) = "OUT"
                voINJstatus(0) = "Left game - Misconduct"
                visitoroffense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 0).Value
            ElseIf vpenname = visitoroffense(0, 1).Value Then
                vostatus(1) = "OUT"
                voINJstatus(1) = "Left game - Misconduct"
                visitoroffense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 1).Value
            ElseIf vpenname = visitoroffense(0, 2).Value Then
                vostatus(2) = "OUT"
                voINJstatus(2) = "Left game - Misconduct"
                visitoroffense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 2).Value
            ElseIf vpenname = visitoroffense(0, 3).Value Then
                vostatus(3) = "OUT"
                voINJstatus(3) = "Left game - Misconduct"
                visitoroffense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 3).Value
            ElseIf vpenname = visitoroffense(0, 4).Value Then
                vostatus(4) = "OUT"
                voINJstatus(4) = "Left game - Misconduct"
                visitoroffense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 4).Value
            ElseIf vpenname = visitoroffense(0, 5).Value Then
                vostatus(5) = "OUT"
                voINJstatus(5) = "Left game - Misconduct"
                visitoroffense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 5).Value
            ElseIf vpenname = visitoroffense(0, 6).Value Then
                vostatus(6) = "OUT"
                voINJstatus(6) = "Left game - Misconduct"
                visitoroffense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 6).Value
            ElseIf vpenname = visitoroffense(0, 7).Value Then
                vostatus(7) = "OUT"
                voINJstatus(7) = "Left game - Misconduct"
                visitoroffense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 7).Value
            ElseIf vpenname = visitoroffense(0, 8).Value Then
                vostatus(8) = "OUT"
                voINJstatus(8) = "Left game - Misconduct"
                visitoroffense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 8).Value
            ElseIf vpenname = visitoroffense(0, 9).Value Then
                vostatus(9) = "OUT"
                voINJstatus(9) = "Left game - Misconduct"
                visitoroffense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                vdremove = visitoroffense(1, 9).Value
            End If
        ElseIf hgamemisconduct = True Then
            ' Home-only case: only the home player's summary line is written.
            Pensummary.AppendText(Environment.NewLine & "(" & CStr(period) & ") " & antitime & " " & hraw(1) & " " & hpenname & " - misconduct (10:00)")
            pxp.Text = pxp.Text & " " & hpenname & " is also getting a misconduct, and is done for the night..."
            ' Same home lookup as in the both-sides branch; vdremove keeps its default of 5.
            If hpenname = Homedefense(0, 0).Value Then
                hdstatus(0) = "OUT"
                hdINJstatus(0) = "Left game - Misconduct"
                Homedefense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 0).Value
            ElseIf hpenname = Homedefense(0, 1).Value Then
                hdstatus(1) = "OUT"
                hdINJstatus(1) = "Left game - Misconduct"
                Homedefense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 1).Value
            ElseIf hpenname = Homedefense(0, 2).Value Then
                hdstatus(2) = "OUT"
                hdINJstatus(2) = "Left game - Misconduct"
                Homedefense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 2).Value
            ElseIf hpenname = Homedefense(0, 3).Value Then
                hdstatus(3) = "OUT"
                hdINJstatus(3) = "Left game - Misconduct"
                Homedefense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 3).Value
            ElseIf hpenname = Homedefense(0, 4).Value Then
                hdstatus(4) = "OUT"
                hdINJstatus(4) = "Left game - Misconduct"
                Homedefense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 4).Value
            ElseIf hpenname = Homedefense(0, 5).Value Then
                hdstatus(5) = "OUT"
                hdINJstatus(5) = "Left game - Misconduct"
                Homedefense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 5).Value
            ElseIf hpenname = Homedefense(0, 6).Value Then
                hdstatus(6) = "OUT"
                hdINJstatus(6) = "Left game - Misconduct"
                Homedefense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 6).Value
            ElseIf hpenname = Homedefense(0, 7).Value Then
                hdstatus(7) = "OUT"
                hdINJstatus(7) = "Left game - Misconduct"
                Homedefense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 7).Value
            ElseIf hpenname = Homedefense(0, 8).Value Then
                hdstatus(8) = "OUT"
                hdINJstatus(8) = "Left game - Misconduct"
                Homedefense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 8).Value
            ElseIf hpenname = Homedefense(0, 9).Value Then
                hdstatus(9) = "OUT"
                hdINJstatus(9) = "Left game - Misconduct"
                Homedefense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homedefense(1, 9).Value
            ElseIf hpenname = Homeoffense(0, 0).Value Then
                hostatus(0) = "OUT"
                hoINJstatus(0) = "Left game - Misconduct"
                Homeoffense(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 0).Value
            ElseIf hpenname = Homeoffense(0, 1).Value Then
                hostatus(1) = "OUT"
                hoINJstatus(1) = "Left game - Misconduct"
                Homeoffense(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 1).Value
            ElseIf hpenname = Homeoffense(0, 2).Value Then
                hostatus(2) = "OUT"
                hoINJstatus(2) = "Left game - Misconduct"
                Homeoffense(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 2).Value
            ElseIf hpenname = Homeoffense(0, 3).Value Then
                hostatus(3) = "OUT"
                hoINJstatus(3) = "Left game - Misconduct"
                Homeoffense(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 3).Value
            ElseIf hpenname = Homeoffense(0, 4).Value Then
                hostatus(4) = "OUT"
                hoINJstatus(4) = "Left game - Misconduct"
                Homeoffense(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 4).Value
            ElseIf hpenname = Homeoffense(0, 5).Value Then
                hostatus(5) = "OUT"
                hoINJstatus(5) = "Left game - Misconduct"
                Homeoffense(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 5).Value
            ElseIf hpenname = Homeoffense(0, 6).Value Then
                hostatus(6) = "OUT"
                hoINJstatus(6) = "Left game - Misconduct"
                Homeoffense(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 6).Value
            ElseIf hpenname = Homeoffense(0, 7).Value Then
                hostatus(7) = "OUT"
                hoINJstatus(7) = "Left game - Misconduct"
                Homeoffense(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 7).Value
            ElseIf hpenname = Homeoffense(0, 8).Value Then
                hostatus(8) = "OUT"
                hoINJstatus(8) = "Left game - Misconduct"
                Homeoffense(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 8).Value
            ElseIf hpenname = Homeoffense(0, 9).Value Then
                hostatus(9) = "OUT"
                hoINJstatus(9) = "Left game - Misconduct"
                Homeoffense(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                hdremove = Homeoffense(1, 9).Value
            End If
        End If
        ' The visitor substitute search runs only while the misconduct flag is set. The flag is
        ' cleared first, so a later call does not handle the same misconduct again.
        If vgamemisconduct = True Then
            vgamemisconduct = False
            Dim vfound As Boolean = False
            ' The scan starts at row 9 and walks down. Among eligible players with the current
            ' key, the one at the highest row index is picked.
            Dim counter As Integer = 9
            Dim vside As String = "defense"
            ' Repeats until a row qualifies. One full pass covers defense rows 9 to 0 and then
            ' offense rows 9 to 0 for a single key value.
            Do While vfound = False
                If vside = "defense" Then
                    ' A row qualifies only if its status is not "OUT", its column 1 equals
                    ' vdremove, its name differs from the ejected player and it sits in none of
                    ' the four visitor penalty slots. Players already in the box are therefore
                    ' never chosen. VB's And evaluates every operand rather than stopping at the
                    ' first false one.
                    If vdstatus(counter) <> "OUT" And visitordefense(1, counter).Value = vdremove And
                    visitordefense(0, counter).Value <> vpenname And vpen1check <> visitordefense(0, counter).Value And vpen2check <> visitordefense(0, counter).Value And vpen3check <> visitordefense(0, counter).Value And vpen4check <> visitordefense(0, counter).Value Then
                        vfound = True
                        ' Overwriting vpenname means the major recorded below goes under the
                        ' substitute's name instead of the ejected player's.
                        vpenname = visitordefense(0, counter).Value
                    Else
                        ' The counter is decremented before the wrap test, so row 0 is still
                        ' checked before the counter reaches -1.
                        counter = counter - 1
                        ' Defense exhausted for this key: restart at row 9 on the offense grid,
                        ' keeping the same key.
                        If counter = -1 Then
                            counter = 9
                            vside = "offense"
                        End If
                    End If
                Else
                    ' Offense rows face the same tests, still keyed by vdremove and still
                    ' excluding names held in the visitor slots.
                    If vostatus(counter) <> "OUT" And visitoroffense(1, counter).Value = vdremove And
                    visitoroffense(0, counter).Value <> vpenname And vpen1check <> visitoroffense(0, counter).Value And vpen2check <> visitoroffense(0, counter).Value And vpen3check <> visitoroffense(0, counter).Value And vpen4check <> visitoroffense(0, counter).Value Then
                        vfound = True
                        vpenname = visitoroffense(0, counter).Value
                    Else
                        counter = counter - 1
                        ' Offense exhausted as well: return to defense row 9 and move on to the
                        ' next key value.
                        If counter = -1 Then
                            counter = 9
                            vside = "defense"
                            ' Keys cycle 1, 2, 3, 4, 1 and so on. A default of 5 becomes 6 and
                            ' wraps to 1. For example, key 3 with no eligible row on either grid
                            ' becomes 4, and key 4 becomes 1.
                            vdremove = vdremove + 1
                            If vdremove > 4 Then
                                vdremove = 1
                            End If
                        End If
                    End If
                End If
            Loop
        End If
        ' Home substitute search, with the same rules and row order, using hdremove, hdstatus,
        ' hostatus and the hpen slots.
        If hgamemisconduct = True Then
            hgamemisconduct = False
            Dim hfound As Boolean = False
            Dim counter As Integer = 9
            Dim hside As String = "defense"
            ' Each pass checks Homedefense rows 9 to 0 and then Homeoffense rows 9 to 0 before the
            ' key advances.
            Do While hfound = False
                If hside = "defense" Then
                    If hdstatus(counter) <> "OUT" And Homedefense(1, counter).Value = hdremove And
                    Homedefense(0, counter).Value <> hpenname And hpen1check <> Homedefense(0, counter).Value And hpen2check <> Homedefense(0, counter).Value And hpen3check <> Homedefense(0, counter).Value And hpen4check <> Homedefense(0, counter).Value Then
                        hfound = True
                        ' The substitute's name replaces hpenname, so the home major below is
                        ' recorded against that player.
                        hpenname = Homedefense(0, counter).Value
                    Else
                        counter = counter - 1
                        If counter = -1 Then
                            counter = 9
                            hside = "offense"
                        End If
                    End If
                Else
                    If hostatus(counter) <> "OUT" And Homeoffense(1, counter).Value = hdremove And
                    Homeoffense(0, counter).Value <> hpenname And hpen1check <> Homeoffense(0, counter).Value And hpen2check <> Homeoffense(0, counter).Value And hpen3check <> Homeoffense(0, counter).Value And hpen4check <> Homeoffense(0, counter).Value Then
                        hfound = True
                        hpenname = Homeoffense(0, counter).Value
                    Else
                        counter = counter - 1
                        If counter = -1 Then
                            counter = 9
                            hside = "defense"
                            ' Same 1-to-4 key cycle as on the visitor side, including the wrap of
                            ' a default 5 to 1.
                            hdremove = hdremove + 1
                            If hdremove > 4 Then
                                hdremove = 1
                            End If
                        End If
                    End If
                End If
            Loop
        End If
        ' The visitor major goes into the first slot whose name is "---", checked in order 1 to 4.
        If vpen1check = "---" Then
            vpen1check = vpenname
            ' Time is stored as the text "5:00" and the type as "maj". The box label shows the
            ' time, two spaces, then the name.
            vpen1time = "5:00"
            vpen1type = "maj"
            vbox1.Text = vpen1time & "  " & vpenname
        ElseIf vpen2check = "---" Then
            vpen2check = vpenname
            vpen2time = "5:00"
            vpen2type = "maj"
            vbox2.Text = vpen2time & "  " & vpenname
        ElseIf vpen3check = "---" Then
            vpen3check = vpenname
            vpen3time = "5:00"
            vpen3type = "maj"
            vbox3.Text = vpen3time & "  " & vpenname
        Else
            ' Reached whenever slots 1 to 3 are all occupied. Slot 4 is written without checking
            ' it, so any name it held is replaced.
            vpen4check = vpenname
            vpen4time = "5:00"
            vpen4type = "maj"
            vbox4.Text = vpen4time & "  " & vpenname
        End If
        ' Home slots are filled in the same first-free order, independently of the visitor slots.
        If hpen1check = "---" Then
            hpen1check = hpenname
            hpen1time = "5:00"
            hpen1type = "maj"
            hbox1.Text = hpen1time & "  " & hpenname
        ElseIf hpen2check = "---" Then
            hpen2check = hpenname
            hpen2time = "5:00"
            hpen2type = "maj"
            hbox2.Text = hpen2time & "  " & hpenname
        ElseIf hpen3check = "---" Then
            hpen3check = hpenname
            hpen3time = "5:00"
            hpen3type = "maj"
            hbox3.Text = hpen3time & "  " & hpenname
        Else
            ' As on the visitor side, slot 4 takes the major whenever slots 1 to 3 are occupied,
            ' whatever it held.
            hpen4check = hpenname
            hpen4time = "5:00"
            hpen4type = "maj"
            hbox4.Text = hpen4time & "  " & hpenname
        End If
        ' A slot is emptied when its time text is exactly "0:00" and it still holds a name: its
        ' name is set to "---" and its order to 9999. The slots filled above hold "5:00", so these
        ' checks never empty them.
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
        ' Home slots get the same expiry check, one slot at a time.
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
        ' Both totals are zeroed after every slot is final and immediately before AwardingPP is
        ' called.
        vboxtotal = 0
        hboxtotal = 0
        ' Runs after expiry and filling, so the slots it sees already include both new majors and
        ' exclude any expired penalties.
        AwardingPP()
        ' Sets fixed faceoff location and zone values for the restart and marks a faceoff as
        ' pending.
        faceofflocation = 5
        zone = 2.5
        faceoff = True
        ' If the visitor pull button reads "REPLACE G", that button is shown; otherwise the
        ' change-goalie button is shown. The control not chosen keeps its current visibility.
        If vpull.Text = "REPLACE G" Then
            vpull.visible = True
        Else
            changevgoalie.visible = True
        End If
        ' Same choice for the home side, based only on hpull's text.
        If hpull.Text = "REPLACE G" Then
            hpull.visible = True
        Else
            Changehgoalie.visible = True
        End If
        ' Compares the clock text exactly with "00:00". When it matches, the pull state and each
        ' listed play-stage flag are cleared and the period is marked over.
        If time = "00:00" Then
            ' Both pull flags are cleared, and the pull buttons are hidden even if they were just
            ' made visible above.
            vpulltime = False
            hpulltime = False
            vpull.visible = False
            hpull.visible = False
            crunchtime = False
            vinjurytwo = False
            ' Overrides the faceoff = True set above, so when the clock has run out no faceoff is
            ' left pending.
            faceoff = False
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            ' The only flag this block sets to True, leaving period end as the sole active stage.
            periodend = True
        End If
    End Sub
End Class
