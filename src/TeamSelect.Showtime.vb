Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the go button in order. It scratches a goalie per team when none is chosen, checks
    ''' both rosters, copies the grid lineups into vraw and hraw, and rolls each goalie's form. It
    ''' then proposes a starter for each team and shows the goalie panel. Every failed check exits
    ''' before the raw arrays are written.
    ''' </summary>
    Private Sub showtime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showtime.Click

        ' Autoroll is stored before any check, so it follows the checkbox even when the click is
        ' rejected below.
        If CheckBox1.Checked = True Then
            ' Autoroll has no declaration in this method, so the value written here lasts beyond
            ' the click for any later reader. The Else branch sets an unchecked box back to False,
            ' so a True from an earlier click does not carry over.
            Autoroll = True
        Else
            Autoroll = False
        End If

        ' One roll of 1 to 100 breaks every tie in the visitor scratch and fallback below. With "<
        ' 50" the first goalie of a pair gets 49 of the 100 values and the second gets 51. The
        ' three-way scratch splits 33/33/34 (1-33, 34-66, 67-100) and the three-way fallback
        ' splits 34/31/35 (1-34, 35-65, 66-100).
        Dim vrandom As Integer = Dice.Next(1, 101)
        ' Auto scratch runs only when no visitor goalie is scratched and vcontrol.SelectedIndex is
        ' not 0. The goalie with the highest value in grid column 1 sits out. The seven branches
        ' cover a unique highest value, a two-way tie above the third and a three-way tie, so
        ' exactly one goalie is always marked OUT. With values 3, 5, 5, goalies 2 and 3 tie and
        ' vrandom picks which one sits.
        If vgstatus(0) = "" And vgstatus(1) = "" And vgstatus(2) = "" And vcontrol.SelectedIndex <> 0 Then
            'AUTO SELECTION OF VISITOR GOALIE
            If CInt(visitorgoalie(1, 0).Value) > CInt(visitorgoalie(1, 1).Value) And CInt(visitorgoalie(1, 0).Value) > CInt(visitorgoalie(1, 2).Value) Then
                ' A scratch strikes the name through both in the grid cell at 6.75 point and in
                ' the label. The label keeps its current size until it is rebuilt at 9.75 point
                ' after the form roll.
                vgstatus(0) = "OUT"
                ' The grid indexer takes the column first and the row second. visitorgoalie(0, 0)
                ' is therefore goalie 1's name cell, and visitorgoalie(1, 0) is the column 1 value
                ' compared above. Row n holds goalie n + 1 and pairs with label vgoalie(n + 1).
                ' Column 1 values must convert with CInt, or the conversion throws before any
                ' scratch is marked.
                visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(visitorgoalie(1, 1).Value) > CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 1).Value) > CInt(visitorgoalie(1, 2).Value) Then
                ' Goalie 2 alone holds the top value here. For example, 2, 6, 4 scratches row 1
                ' and leaves goalies 1 and 3 available.
                vgstatus(1) = "OUT"
                visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(visitorgoalie(1, 2).Value) > CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 2).Value) > CInt(visitorgoalie(1, 1).Value) Then
                ' Goalie 3 alone holds the top value. For example, 1, 2, 7 scratches row 2.
                vgstatus(2) = "OUT"
                visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(visitorgoalie(1, 0).Value) > CInt(visitorgoalie(1, 2).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 50 Then
                    vgstatus(0) = "OUT"
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    vgstatus(1) = "OUT"
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(visitorgoalie(1, 0).Value) > CInt(visitorgoalie(1, 1).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 2).Value) Then
                If vrandom < 50 Then
                    vgstatus(0) = "OUT"
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    vgstatus(2) = "OUT"
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(visitorgoalie(1, 2).Value) > CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 2).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 50 Then
                    vgstatus(1) = "OUT"
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    vgstatus(2) = "OUT"
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 2).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 34 Then
                    vgstatus(0) = "OUT"
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                ElseIf vrandom < 67 Then
                    vgstatus(1) = "OUT"
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    vgstatus(2) = "OUT"
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            End If
        ElseIf vgstatus(0) = "OUT" And vgstatus(1) = "OUT" And vgstatus(2) = "OUT" And vcontrol.SelectedIndex <> 0 Then
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'ALL VISITOR GOALIES CANNOT BE SCRATCHED AND THIS FALLBACK PUTS A UNSCRATCHED GOALIE IN THE GAME++++++++++++
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If CInt(visitorgoalie(1, 0).Value) < CInt(visitorgoalie(1, 1).Value) And CInt(visitorgoalie(1, 0).Value) < CInt(visitorgoalie(1, 2).Value) Then
                ' These fallback branches run only when all three visitor goalies are OUT and
                ' vcontrol.SelectedIndex is not 0. The goalie with the lowest column 1 value is
                ' put back, ties split by vrandom, so exactly one is restored and the
                ' healthy-goalie check below passes.
                vgstatus(0) = ""
                ' Restoring rebuilds the cell font at 6.75 point bold with no strikeout. The label
                ' keeps its family and size but drops the strikeout, so both places show the
                ' goalie as available again. The other two slots stay OUT.
                visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold)
            ElseIf CInt(visitorgoalie(1, 1).Value) < CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 1).Value) < CInt(visitorgoalie(1, 2).Value) Then
                ' Goalie 2 alone has the lowest value. For example, 5, 2, 7 restores goalie 2
                ' only.
                vgstatus(1) = ""
                visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold)
            ElseIf CInt(visitorgoalie(1, 2).Value) < CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 2).Value) < CInt(visitorgoalie(1, 1).Value) Then
                ' Goalie 3 alone has the lowest value. For example, 6, 8, 3 restores goalie 3.
                vgstatus(2) = ""
                visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold)
            ElseIf CInt(visitorgoalie(1, 0).Value) < CInt(visitorgoalie(1, 2).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 50 Then
                    vgstatus(0) = ""
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold)
                Else
                    vgstatus(1) = ""
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold)
                End If
            ElseIf CInt(visitorgoalie(1, 0).Value) < CInt(visitorgoalie(1, 1).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 2).Value) Then
                If vrandom < 50 Then
                    vgstatus(0) = ""
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold)
                Else
                    vgstatus(2) = ""
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold)
                End If
            ElseIf CInt(visitorgoalie(1, 2).Value) < CInt(visitorgoalie(1, 0).Value) And CInt(visitorgoalie(1, 2).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 50 Then
                    vgstatus(1) = ""
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold)
                Else
                    vgstatus(2) = ""
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold)
                End If
            ElseIf CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 2).Value) And CInt(visitorgoalie(1, 0).Value) = CInt(visitorgoalie(1, 1).Value) Then
                If vrandom < 35 Then
                    vgstatus(0) = ""
                    visitorgoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie1.Font = New Font(vgoalie1.Font, FontStyle.Bold)
                ElseIf vrandom < 66 Then
                    vgstatus(1) = ""
                    visitorgoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie2.Font = New Font(vgoalie2.Font, FontStyle.Bold)
                Else
                    vgstatus(2) = ""
                    visitorgoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    vgoalie3.Font = New Font(vgoalie3.Font, FontStyle.Bold)
                End If
            End If
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
        End If

        ' The home side draws its own roll after the visitor's, so the two teams' tie-breaks are
        ' independent.
        Dim hrandom As Integer = Dice.Next(1, 101)
        ' Same auto scratch as the visitor side, driven by hcontrol and the homegoalie grid, with
        ' the same tie splits on hrandom.
        If hgstatus(0) = "" And hgstatus(1) = "" And hgstatus(2) = "" And hcontrol.SelectedIndex <> 0 Then
            'AUTO SELECTION OF HOMETEAM GOALIE
            If CInt(homegoalie(1, 0).Value) > CInt(homegoalie(1, 1).Value) And CInt(homegoalie(1, 0).Value) > CInt(homegoalie(1, 2).Value) Then
                ' When one or two home goalies are already OUT, neither this scratch nor the
                ' fallback below runs. A scratch made by double-clicking is then left exactly as
                ' it is. The visitor side behaves the same way.
                hgstatus(0) = "OUT"
                homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(homegoalie(1, 1).Value) > CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 1).Value) > CInt(homegoalie(1, 2).Value) Then
                hgstatus(1) = "OUT"
                homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(homegoalie(1, 2).Value) > CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 2).Value) > CInt(homegoalie(1, 1).Value) Then
                hgstatus(2) = "OUT"
                homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf CInt(homegoalie(1, 0).Value) > CInt(homegoalie(1, 2).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 1).Value) Then
                ' Goalies 1 and 2 tie at the top above goalie 3. For example, 4, 4, 1 with hrandom
                ' 49 scratches goalie 1, and a roll of 50 scratches goalie 2.
                If hrandom < 50 Then
                    hgstatus(0) = "OUT"
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    hgstatus(1) = "OUT"
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(homegoalie(1, 0).Value) > CInt(homegoalie(1, 1).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 2).Value) Then
                ' Goalies 1 and 3 tie at the top. Rolls 1 to 49 scratch goalie 1 and 50 to 100
                ' scratch goalie 3.
                If hrandom < 50 Then
                    hgstatus(0) = "OUT"
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    hgstatus(2) = "OUT"
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(homegoalie(1, 2).Value) > CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 2).Value) = CInt(homegoalie(1, 1).Value) Then
                ' Goalies 2 and 3 tie at the top above goalie 1. Rolls 1 to 49 scratch goalie 2
                ' and 50 to 100 scratch goalie 3.
                If hrandom < 50 Then
                    hgstatus(1) = "OUT"
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    hgstatus(2) = "OUT"
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            ElseIf CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 2).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 1).Value) Then
                ' All three home values are equal. hrandom 33 scratches goalie 1, 34 scratches
                ' goalie 2 and 67 scratches goalie 3.
                If hrandom < 34 Then
                    hgstatus(0) = "OUT"
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                ElseIf hrandom < 67 Then
                    hgstatus(1) = "OUT"
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Else
                    hgstatus(2) = "OUT"
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
                End If
            End If
        ElseIf hgstatus(0) = "OUT" And hgstatus(1) = "OUT" And hgstatus(2) = "OUT" And hcontrol.SelectedIndex <> 0 Then
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'ALL HOME GOALIES CANNOT BE SCRATCHED AND THIS FALLBACK PUTS A UNSCRATCHED GOALIE IN THE GAME++++++++++++
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If CInt(homegoalie(1, 0).Value) < CInt(homegoalie(1, 1).Value) And CInt(homegoalie(1, 0).Value) < CInt(homegoalie(1, 2).Value) Then
                ' Same fallback as the visitor side. The lowest column 1 value is restored, with
                ' the same 49/51 and 34/31/35 tie splits on hrandom.
                hgstatus(0) = ""
                ' For example, home values 3, 6, 8 restore goalie 1 only. hgstatus(1) and
                ' hgstatus(2) stay OUT, so the home starter code later sees two scratched goalies.
                homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold)
            ElseIf CInt(homegoalie(1, 1).Value) < CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 1).Value) < CInt(homegoalie(1, 2).Value) Then
                hgstatus(1) = ""
                homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold)
            ElseIf CInt(homegoalie(1, 2).Value) < CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 2).Value) < CInt(homegoalie(1, 1).Value) Then
                hgstatus(2) = ""
                homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold)
            ElseIf CInt(homegoalie(1, 0).Value) < CInt(homegoalie(1, 2).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 1).Value) Then
                ' Goalies 1 and 2 share the lowest home value. Rolls 1 to 49 restore goalie 1 and
                ' 50 to 100 restore goalie 2.
                If hrandom < 50 Then
                    hgstatus(0) = ""
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold)
                Else
                    hgstatus(1) = ""
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold)
                End If
            ElseIf CInt(homegoalie(1, 0).Value) < CInt(homegoalie(1, 1).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 2).Value) Then
                If hrandom < 50 Then
                    hgstatus(0) = ""
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold)
                Else
                    hgstatus(2) = ""
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold)
                End If
            ElseIf CInt(homegoalie(1, 2).Value) < CInt(homegoalie(1, 0).Value) And CInt(homegoalie(1, 2).Value) = CInt(homegoalie(1, 1).Value) Then
                If hrandom < 50 Then
                    hgstatus(1) = ""
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold)
                Else
                    hgstatus(2) = ""
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold)
                End If
            ElseIf CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 2).Value) And CInt(homegoalie(1, 0).Value) = CInt(homegoalie(1, 1).Value) Then
                ' Three equal home values use the fallback cut points. hrandom 34 restores goalie
                ' 1, 65 restores goalie 2 and 66 restores goalie 3.
                If hrandom < 35 Then
                    hgstatus(0) = ""
                    homegoalie(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold)
                ElseIf hrandom < 66 Then
                    hgstatus(1) = ""
                    homegoalie(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold)
                Else
                    hgstatus(2) = ""
                    homegoalie(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold)
                End If
            End If
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
        Dim vopool As Integer = 0
        ' All six pools start at zero on every click, so no count carries over from an earlier
        ' rejected click. Each pool is compared with its limit further down.
        Dim vdpool As Integer = 0
        Dim vgpool As Integer = 0
        Dim hopool As Integer = 0
        Dim hdpool As Integer = 0
        Dim hgpool As Integer = 0
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '***************************************'
        'THIS GETS NUMBER OF PLAYERS OUT'
        '***************************************'
        Dim x As Integer = 0
        ' Counts OUT entries across the ten offensive and ten defensive slots of each team. Each
        ' of these status arrays must hold at least ten entries.
        Do Until x = 10
            ' Only an entry equal to "OUT" adds to a pool. Any other value counts as a healthy
            ' slot for these checks.
            If vostatus(x) = "OUT" Then
                vopool = vopool + 1
            End If
            If vdstatus(x) = "OUT" Then
                vdpool = vdpool + 1
            End If
            If hostatus(x) = "OUT" Then
                hopool = hopool + 1
            End If
            If hdstatus(x) = "OUT" Then
                hdpool = hdpool + 1
            End If
            x = x + 1
        Loop
        ' x is reused as the goalie index, so it must go back to 0 first. Left at 10, the goalie
        ' loop below would count upward past 3 and never meet its exit test.
        x = 0
        ' Goalies have three slots per team, so at most 3 can be OUT.
        Do Until x = 3
            ' This counts scratches made by double-clicking and those made by the auto scratch
            ' above alike, since both write "OUT" into the same array.
            If vgstatus(x) = "OUT" Then
                vgpool = vgpool + 1
            End If
            If hgstatus(x) = "OUT" Then
                hgpool = hgpool + 1
            End If
            x = x + 1
        Loop
        '***********************************************************************************'
        'THIS DERMINIES IF THERE ARE EMOUGH  SKATERS AND AT LEAST ONE GOALIE IN USABBLE STATE'
        '***********************************************************************************'
        x = 0
        ' More than 5 OUT among the 10 offensive slots leaves fewer than 5 healthy; 6 OUT leaves
        ' 4. The checks run visitor before home and stop at the first failure. Any scratch made
        ' above is already kept in vgstatus or hgstatus, so the next click finds a goalie OUT and
        ' keeps it rather than choosing again.
        If vopool > 5 Then
            ' vraw(129) supplies the text at the start of each message. Only the first failing
            ' check is reported, so fixing one problem can reveal the next check's message on the
            ' following click.
            MsgBox(vraw(129) + " must have 5 healthy offensive players")
            Exit Sub
        End If
        If vdpool > 5 Then
            ' The defensive limit works the same way: 5 OUT of 10 passes, and 6 OUT stops the
            ' click here.
            MsgBox(vraw(129) + " must have 5 healthy defensive players")
            Exit Sub
        End If
        ' With three slots, more than 2 OUT means no healthy goalie. This can only trigger when
        ' vcontrol.SelectedIndex is 0, since otherwise the fallback above has already restored
        ' one.
        If vgpool > 2 Then
            MsgBox(vraw(129) + " must have 1 healthy goalie")
            Exit Sub
        End If
        If hopool > 5 Then
            ' The home checks run only after every visitor check has passed, and use hraw(129) for
            ' the message text.
            MsgBox(hraw(129) + " must have 5 healthy offensive players")
            Exit Sub
        End If
        If hdpool > 5 Then
            MsgBox(hraw(129) + " must have 5 healthy defensive players")
            Exit Sub
        End If
        If hgpool > 2 Then
            MsgBox(hraw(129) + " must have 1 healthy goalie")
            Exit Sub
        End If
        ' After the auto scratch, all three visitor goalies can still be unscratched only when
        ' vcontrol.SelectedIndex is 0, so the user is asked to scratch one by hand.
        If vgstatus(0) = "" And vgstatus(1) = "" And vgstatus(2) = "" Then
            ' Leaving here keeps any home auto scratch made above, because the home scratch ran
            ' before these checks. The home side's choice therefore stays fixed on the next click.
            MsgBox("Please scratch one " + vraw(129) + " goalie by double-clicking their name")
            Exit Sub
        End If
        If hgstatus(0) = "" And hgstatus(1) = "" And hgstatus(2) = "" Then
            ' The home side reaches this message only when hcontrol.SelectedIndex is 0 and no home
            ' goalie was marked OUT by hand.
            MsgBox("Please scratch one " + hraw(129) + " goalie by double-clicking their name")
            Exit Sub
        End If
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++'
        '0UTPUT THE CURRENT GRID VALUES INTO THE RAW ARRAY'
        vraw(24) = visitoroffense(1, 0).Value
        ' Each skater owns a block of five raw entries. Offense row k stores its column 1 value at
        ' 24 + 5k, so row 1 lands at 29 and row 9 at 69.
        vraw(29) = visitoroffense(1, 1).Value
        vraw(34) = visitoroffense(1, 2).Value
        vraw(39) = visitoroffense(1, 3).Value
        vraw(44) = visitoroffense(1, 4).Value
        vraw(49) = visitoroffense(1, 5).Value
        vraw(54) = visitoroffense(1, 6).Value
        vraw(59) = visitoroffense(1, 7).Value
        vraw(64) = visitoroffense(1, 8).Value
        vraw(69) = visitoroffense(1, 9).Value
        ' Defense continues the same stride after the ten offense blocks. Row k's value goes to 74
        ' + 5k, so row 0 uses 74 and row 9 uses 119.
        vraw(74) = visitordefense(1, 0).Value
        vraw(79) = visitordefense(1, 1).Value
        vraw(84) = visitordefense(1, 2).Value
        vraw(89) = visitordefense(1, 3).Value
        vraw(94) = visitordefense(1, 4).Value
        vraw(99) = visitordefense(1, 5).Value
        vraw(104) = visitordefense(1, 6).Value
        vraw(109) = visitordefense(1, 7).Value
        vraw(114) = visitordefense(1, 8).Value
        vraw(119) = visitordefense(1, 9).Value

        ' hraw follows the same index map as vraw, with offense values at 24 + 5k and defense
        ' values at 74 + 5k.
        hraw(24) = homeoffense(1, 0).Value
        hraw(29) = homeoffense(1, 1).Value
        hraw(34) = homeoffense(1, 2).Value
        hraw(39) = homeoffense(1, 3).Value
        hraw(44) = homeoffense(1, 4).Value
        hraw(49) = homeoffense(1, 5).Value
        hraw(54) = homeoffense(1, 6).Value
        hraw(59) = homeoffense(1, 7).Value
        hraw(64) = homeoffense(1, 8).Value
        hraw(69) = homeoffense(1, 9).Value
        hraw(74) = Homedefense(1, 0).Value
        hraw(79) = Homedefense(1, 1).Value
        hraw(84) = Homedefense(1, 2).Value
        hraw(89) = Homedefense(1, 3).Value
        hraw(94) = Homedefense(1, 4).Value
        hraw(99) = Homedefense(1, 5).Value
        hraw(104) = Homedefense(1, 6).Value
        hraw(109) = Homedefense(1, 7).Value
        hraw(114) = Homedefense(1, 8).Value
        hraw(119) = Homedefense(1, 9).Value


        ' Names come from column 0 and sit one entry before their value. Offense row k's name goes
        ' to 23 + 5k, so row 0 fills 23 and 24. The remaining three entries of each block, such as
        ' 25 to 27, are not written here and keep what they held.
        vraw(23) = visitoroffense(0, 0).Value
        vraw(28) = visitoroffense(0, 1).Value
        vraw(33) = visitoroffense(0, 2).Value
        vraw(38) = visitoroffense(0, 3).Value
        vraw(43) = visitoroffense(0, 4).Value
        vraw(48) = visitoroffense(0, 5).Value
        vraw(53) = visitoroffense(0, 6).Value
        vraw(58) = visitoroffense(0, 7).Value
        vraw(63) = visitoroffense(0, 8).Value
        vraw(68) = visitoroffense(0, 9).Value

        ' Home offense names use the same 23 + 5k positions as the visitor's.
        hraw(23) = homeoffense(0, 0).Value
        hraw(28) = homeoffense(0, 1).Value
        hraw(33) = homeoffense(0, 2).Value
        hraw(38) = homeoffense(0, 3).Value
        hraw(43) = homeoffense(0, 4).Value
        hraw(48) = homeoffense(0, 5).Value
        hraw(53) = homeoffense(0, 6).Value
        hraw(58) = homeoffense(0, 7).Value
        hraw(63) = homeoffense(0, 8).Value
        hraw(68) = homeoffense(0, 9).Value

        ' Defense names go to 73 + 5k. Row 4, for example, fills 93 with its name and 94 with its
        ' value.
        vraw(73) = visitordefense(0, 0).Value
        vraw(78) = visitordefense(0, 1).Value
        vraw(83) = visitordefense(0, 2).Value
        vraw(88) = visitordefense(0, 3).Value
        vraw(93) = visitordefense(0, 4).Value
        vraw(98) = visitordefense(0, 5).Value
        vraw(103) = visitordefense(0, 6).Value
        vraw(108) = visitordefense(0, 7).Value
        vraw(113) = visitordefense(0, 8).Value
        vraw(118) = visitordefense(0, 9).Value

        ' Home defense names mirror the visitor positions from 73 to 118.
        hraw(73) = Homedefense(0, 0).Value
        hraw(78) = Homedefense(0, 1).Value
        hraw(83) = Homedefense(0, 2).Value
        hraw(88) = Homedefense(0, 3).Value
        hraw(93) = Homedefense(0, 4).Value
        hraw(98) = Homedefense(0, 5).Value
        hraw(103) = Homedefense(0, 6).Value
        hraw(108) = Homedefense(0, 7).Value
        hraw(113) = Homedefense(0, 8).Value
        hraw(118) = Homedefense(0, 9).Value

        ' Goalie names land at 123, 125 and 127 with a stride of 2. Goalie column 1 is not copied
        ' back, so the ratings read below come from 124, 126 and 128 as they already stand.
        vraw(123) = visitorgoalie(0, 0).Value
        ' Goalie 2's name goes to 125, just before the rating at 126 that is read further down.
        vraw(125) = visitorgoalie(0, 1).Value
        vraw(127) = visitorgoalie(0, 2).Value

        hraw(123) = homegoalie(0, 0).Value
        hraw(125) = homegoalie(0, 1).Value
        hraw(127) = homegoalie(0, 2).Value

        ' Each goalie's form roll is 0 to 9. A roll of 0 adds 1 (WORSE), 2 subtracts 1 (BETTER), 1
        ' subtracts 2 (EXCEPTIONAL), and 3 to 9 leave the rating alone. That gives each change a
        ' 10% chance and no change 70%. Lower ratings count as better, so a rating of 5 that rolls
        ' 1 becomes 3. The roll is written to the dice labels for every slot, but those labels are
        ' hidden for empty or scratched goalies.
        Dim vignore1 As Integer = Dice.Next(0, 10)
        ' All six rolls are drawn whatever each slot holds. A click that passes every check
        ' therefore always takes ten values from Dice in the same order: vrandom, hrandom, these
        ' six, then the two start flips. A rejected click takes only the first two.
        Dim vignore2 As Integer = Dice.Next(0, 10)
        Dim vignore3 As Integer = Dice.Next(0, 10)
        Dim hignore1 As Integer = Dice.Next(0, 10)
        Dim hignore2 As Integer = Dice.Next(0, 10)
        Dim hignore3 As Integer = Dice.Next(0, 10)
        ' A 1 to 10 roll per team is the last coin flip when two unscratched goalies tie on rating
        ' and on form label. A roll of 1 to 5 picks goalie 1 against goalie 2 or 3, and goalie 3
        ' against goalie 2. The same roll serves every pairing.
        Dim vgoalie1start As Integer = Dice.Next(1, 11)
        ' Dice.Next(1, 11) returns 1 to 10, so the "< 6" tests below take five of the ten values,
        ' an even split.
        Dim hgoalie1start As Integer = Dice.Next(1, 11)

        ' The dice labels show the raw 0 to 9 roll, not the rating change. A shown 1 means
        ' EXCEPTIONAL, a 2 means BETTER and a 0 means WORSE.
        vddice1.Text = vignore1
        vddice2.Text = vignore2
        vddice3.Text = vignore3
        hddice1.Text = hignore1
        hddice2.Text = hignore2
        hddice3.Text = hignore3

        ' 100 marks an empty goalie slot. The rating is only taken from the raw array when the
        ' slot's name label is neither "" nor " ", and every later step tests for 100 to hide that
        ' slot. A stored rating of exactly 100 is handled the same way as an empty slot.
        vgoalie1rating = 100
        ' The rating fields have no declaration in this method, so they keep this click's values
        ' after it ends. That includes the rolled value of a goalie who is then treated as
        ' scratched.
        vgoalie2rating = 100
        vgoalie3rating = 100
        hgoalie1rating = 100
        hgoalie2rating = 100
        hgoalie3rating = 100

        ' Whether the slot is filled is judged from the name label's text, not from the grid cell
        ' or vraw(123). A rating is read from vraw(124) only when the label shows a name.
        If vgoalie1.Text <> "" And vgoalie1.Text <> " " Then
            vgoalie1rating = vraw(124)
        End If

        If vgoalie2.Text <> "" And vgoalie2.Text <> " " Then
            vgoalie2rating = vraw(126)
        End If

        If vgoalie3.Text <> "" And vgoalie3.Text <> " " Then
            vgoalie3rating = vraw(128)
        End If

        ' Home slots follow the same test, reading hraw(124), hraw(126) and hraw(128) for goalies
        ' 1, 2 and 3.
        If hgoalie1.Text <> "" And hgoalie1.Text <> " " Then
            hgoalie1rating = hraw(124)
        End If

        If hgoalie2.Text <> "" And hgoalie2.Text <> " " Then
            hgoalie2rating = hraw(126)
        End If

        If hgoalie3.Text <> "" And hgoalie3.Text <> " " Then
            hgoalie3rating = hraw(128)
        End If

        ' The starter tie-breaks below compare these label texts, so every change label is reset
        ' to "-" first. A goalie whose roll is 3 to 9 keeps "-" and only has the label hidden, so
        ' a WORSE, BETTER or EXCEPTIONAL left from an earlier click cannot decide this one.
        vg1change.Text = "-"
        vg2change.Text = "-"
        vg3change.Text = "-"
        hg1change.Text = "-"
        hg2change.Text = "-"
        hg3change.Text = "-"

        ' An occupied slot gets its form change applied, its rating shown and its start box
        ' enabled. An empty slot, whose rating is still 100, is blanked and cannot be chosen to
        ' start.
        If vgoalie1rating <> 100 Then
            ' Worked example for a stored rating of 7. A roll of 0 gives 8 and a red WORSE, 2
            ' gives 6 and a green BETTER, 1 gives 5 and a green EXCEPTIONAL, and 3 to 9 keep 7
            ' with the label hidden.
            If vignore1 = 0 Then
                vgoalie1rating = vgoalie1rating + 1
                vg1change.ForeColor = Color.Red
                vg1change.Text = "WORSE"
                vg1change.Visible = True
            ElseIf vignore1 = 2 Then
                vgoalie1rating = vgoalie1rating - 1
                vg1change.ForeColor = Color.Green
                vg1change.Text = "BETTER"
                vg1change.Visible = True
            ElseIf vignore1 = 1 Then
                vgoalie1rating = vgoalie1rating - 2
                vg1change.ForeColor = Color.Green
                vg1change.Text = "EXCEPTIONAL"
                vg1change.Visible = True
            Else
                vg1change.Visible = False
            End If
            ' The shown rating is the value after the form change, and it is the same value the
            ' starter choice compares below.
            vgrating1.Text = vgoalie1rating
            ' PictureBox1, vddice1 and vg1startbox belong to visitor goalie 1. Goalies 2 and 3 use
            ' PictureBox2 and PictureBox3 in the same way.
            PictureBox1.Visible = True
            vg1startbox.Enabled = True
            vddice1.Visible = True
        Else
            ' The empty slot's change label still reads "-" from the reset, and its disabled box
            ' lets the vcontrol 0 path further down pass over it.
            vgrating1.Text = " "
            vg1change.Visible = False
            PictureBox1.Visible = False
            vg1startbox.Enabled = False
            vddice1.Visible = False
        End If

        If vgoalie2rating <> 100 Then
            ' Goalie 2 uses the same table with vignore2. For example, a rating of 3 that rolls 1
            ' becomes 1.
            If vignore2 = 0 Then
                vgoalie2rating = vgoalie2rating + 1
                vg2change.ForeColor = Color.Red
                vg2change.Text = "WORSE"
                vg2change.Visible = True
            ElseIf vignore2 = 2 Then
                vgoalie2rating = vgoalie2rating - 1
                vg2change.ForeColor = Color.Green
                vg2change.Text = "BETTER"
                vg2change.Visible = True
            ElseIf vignore2 = 1 Then
                vgoalie2rating = vgoalie2rating - 2
                vg2change.ForeColor = Color.Green
                vg2change.Text = "EXCEPTIONAL"
                vg2change.Visible = True
            Else
                vg2change.Visible = False
            End If
            vgrating2.Text = vgoalie2rating
            PictureBox2.Visible = True
            vg2startbox.Enabled = True
            vddice2.Visible = True
        Else
            vgrating2.Text = " "
            vg2change.Visible = False
            PictureBox2.Visible = False
            vg2startbox.Enabled = False
            vddice2.Visible = False
        End If

        If vgoalie3rating <> 100 Then
            ' Goalie 3 uses vignore3. The result has no lower bound here, so a rating of 1 that
            ' rolls EXCEPTIONAL becomes -1.
            If vignore3 = 0 Then
                vgoalie3rating = vgoalie3rating + 1
                vg3change.ForeColor = Color.Red
                vg3change.Text = "WORSE"
                vg3change.Visible = True
            ElseIf vignore3 = 2 Then
                vgoalie3rating = vgoalie3rating - 1
                vg3change.ForeColor = Color.Green
                vg3change.Text = "BETTER"
                vg3change.Visible = True
            ElseIf vignore3 = 1 Then
                vgoalie3rating = vgoalie3rating - 2
                vg3change.ForeColor = Color.Green
                vg3change.Text = "EXCEPTIONAL"
                vg3change.Visible = True
            Else
                vg3change.Visible = False
            End If
            vgrating3.Text = vgoalie3rating
            PictureBox3.Visible = True
            vg3startbox.Enabled = True
            vddice3.Visible = True
        Else
            vgrating3.Text = " "
            vg3change.Visible = False
            PictureBox3.Visible = False
            vg3startbox.Enabled = False
            vddice3.Visible = False
        End If

        ' Home goalie 1 is paired with PictureBox6, while home goalies 2 and 3 use PictureBox4 and
        ' PictureBox5. The home picture boxes do not follow the visitor's 1 to 3 order.
        If hgoalie1rating <> 100 Then
            If hignore1 = 0 Then
                hgoalie1rating = hgoalie1rating + 1
                hg1change.ForeColor = Color.Red
                hg1change.Text = "WORSE"
                hg1change.Visible = True
            ElseIf hignore1 = 2 Then
                hgoalie1rating = hgoalie1rating - 1
                hg1change.ForeColor = Color.Green
                hg1change.Text = "BETTER"
                hg1change.Visible = True
            ElseIf hignore1 = 1 Then
                hgoalie1rating = hgoalie1rating - 2
                hg1change.ForeColor = Color.Green
                hg1change.Text = "EXCEPTIONAL"
                hg1change.Visible = True
            Else
                hg1change.Visible = False
            End If
            ' As on the visitor side, the home label shows the rating after the change, which the
            ' home starter choice compares.
            hgrating1.Text = hgoalie1rating
            PictureBox6.Visible = True
            hg1startbox.Enabled = True
            hddice1.Visible = True
        Else
            hgrating1.Text = " "
            hg1change.Visible = False
            PictureBox6.Visible = False
            hg1startbox.Enabled = False
            hddice1.Visible = False
        End If

        If hgoalie2rating <> 100 Then
            ' Home goalie 2 uses hignore2 with the same 0, 2 and 1 cases.
            If hignore2 = 0 Then
                hgoalie2rating = hgoalie2rating + 1
                hg2change.ForeColor = Color.Red
                hg2change.Text = "WORSE"
                hg2change.Visible = True
            ElseIf hignore2 = 2 Then
                hgoalie2rating = hgoalie2rating - 1
                hg2change.ForeColor = Color.Green
                hg2change.Text = "BETTER"
                hg2change.Visible = True
            ElseIf hignore2 = 1 Then
                hgoalie2rating = hgoalie2rating - 2
                hg2change.ForeColor = Color.Green
                hg2change.Text = "EXCEPTIONAL"
                hg2change.Visible = True
            Else
                hg2change.Visible = False
            End If
            hgrating2.Text = hgoalie2rating
            PictureBox4.Visible = True
            hg2startbox.Enabled = True
            hddice2.Visible = True
        Else
            hgrating2.Text = " "
            hg2change.Visible = False
            PictureBox4.Visible = False
            hg2startbox.Enabled = False
            hddice2.Visible = False
        End If

        If hgoalie3rating <> 100 Then
            ' Home goalie 3 uses hignore3 and PictureBox5.
            If hignore3 = 0 Then
                hgoalie3rating = hgoalie3rating + 1
                hg3change.ForeColor = Color.Red
                hg3change.Text = "WORSE"
                hg3change.Visible = True
            ElseIf hignore3 = 2 Then
                hgoalie3rating = hgoalie3rating - 1
                hg3change.ForeColor = Color.Green
                hg3change.Text = "BETTER"
                hg3change.Visible = True
            ElseIf hignore3 = 1 Then
                hgoalie3rating = hgoalie3rating - 2
                hg3change.ForeColor = Color.Green
                hg3change.Text = "EXCEPTIONAL"
                hg3change.Visible = True
            Else
                hg3change.Visible = False
            End If
            hgrating3.Text = hgoalie3rating
            PictureBox5.Visible = True
            hg3startbox.Enabled = True
            hddice3.Visible = True
        Else
            hgrating3.Text = " "
            hg3change.Visible = False
            PictureBox5.Visible = False
            hg3startbox.Enabled = False
            hddice3.Visible = False
        End If

        ' This pass has to run after the rating blocks above, because those enable the start box
        ' of every occupied slot. It turns a scratched goalie's box back off and blanks its
        ' rating, so a scratched goalie is never proposed to start. Label fonts are rebuilt here
        ' at 9.75 point whatever size they had before.
        If vgstatus(0) = "OUT" Then
            ' Turning Enabled off does not change a box's Checked state. Only the starter code
            ' below sets Checked.
            vgoalie1.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            vg1startbox.Enabled = False
            vddice1.Visible = False
            ' The change label is hidden but keeps its text. That text does not matter, because
            ' the starter code never compares a scratched goalie's label.
            vg1change.Visible = False
            PictureBox1.Visible = False
            ' Only the display is blanked. vgoalie1rating keeps its rolled value.
            vgrating1.Text = " "
        Else
            ' A goalie who is not OUT, including one restored by the fallback, gets plain bold.
            ' This clears any strikeout left on the label from an earlier click.
            vgoalie1.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        If vgstatus(1) = "OUT" Then
            vgoalie2.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            vg2startbox.Enabled = False
            vddice2.Visible = False
            vg2change.Visible = False
            PictureBox2.Visible = False
            vgrating2.Text = " "
        Else
            vgoalie2.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        If vgstatus(2) = "OUT" Then
            vgoalie3.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            vg3startbox.Enabled = False
            vddice3.Visible = False
            vg3change.Visible = False
            PictureBox3.Visible = False
            vgrating3.Text = " "
        Else
            vgoalie3.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        If hgstatus(0) = "OUT" Then
            ' Home goalie 1's scratched state also hides PictureBox6, matching the pairing used in
            ' the rating block.
            hgoalie1.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            hg1startbox.Enabled = False
            hddice1.Visible = False
            hg1change.Visible = False
            PictureBox6.Visible = False
            hgrating1.Text = " "
        Else
            hgoalie1.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        If hgstatus(1) = "OUT" Then
            ' Home goalie 2's scratched state hides PictureBox4.
            hgoalie2.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            hg2startbox.Enabled = False
            hddice2.Visible = False
            hg2change.Visible = False
            PictureBox4.Visible = False
            hgrating2.Text = " "
        Else
            hgoalie2.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        If hgstatus(2) = "OUT" Then
            ' Home goalie 3's scratched state hides PictureBox5.
            hgoalie3.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold Or FontStyle.Strikeout)
            hg3startbox.Enabled = False
            hddice3.Visible = False
            hg3change.Visible = False
            PictureBox5.Visible = False
            hgrating3.Text = " "
        Else
            hgoalie3.Font = New Font(New FontFamily("Microsoft sans serif"), 9.75, FontStyle.Bold)
        End If

        ' When vcontrol.SelectedIndex is 0, the first enabled start box is checked, which is the
        ' first occupied, unscratched slot. Goalie 3 is checked if neither of the first two is
        ' enabled.
        If vcontrol.SelectedIndex = 0 Then
            If vg1startbox.Enabled = True Then
                ' This method only ever sets Checked to True. A box checked on an earlier click is
                ' not cleared here.
                vg1startbox.Checked = True
            ElseIf vg2startbox.Enabled = True Then
                vg2startbox.Checked = True
            Else
                vg3startbox.Checked = True
            End If
        Else
            ' With two goalies scratched, the remaining one starts. With one scratched, the lower
            ' rating after the form roll starts. On a rating tie, EXCEPTIONAL beats any other
            ' label, then BETTER beats the rest, then a goalie not marked WORSE wins. Only when
            ' both labels match does vgoalie1start decide. For example, 4 against 4 with BETTER
            ' and "-" starts the BETTER goalie.
            If vgstatus(0) = "OUT" And vgstatus(1) = "OUT" Then
                ' The two-OUT cases are tested first, so the one-OUT branches below only ever see
                ' exactly one scratched goalie. When statuses hold only "" or "OUT", the earlier
                ' exits leave one or two visitor goalies OUT at this point.
                vg3startbox.Checked = True
            ElseIf vgstatus(0) = "OUT" And vgstatus(2) = "OUT" Then
                vg2startbox.Checked = True
            ElseIf vgstatus(1) = "OUT" And vgstatus(2) = "OUT" Then
                vg1startbox.Checked = True
            ElseIf vgstatus(2) = "OUT" And vgstatus(0) <> "OUT" And vgstatus(1) <> "OUT" Then
                ' Goalies 1 and 2 remain. A lower rating after the roll settles it at once. For
                ' example, 5 against 6 starts goalie 1 with no label check.
                If vgoalie1rating < vgoalie2rating Then
                    vg1startbox.Checked = True
                ElseIf vgoalie2rating < vgoalie1rating Then
                    vg2startbox.Checked = True
                Else
                    ' The labels are compared as text. This relies on the "-" reset above and on
                    ' the exact strings WORSE, BETTER and EXCEPTIONAL written in the roll blocks.
                    If vg1change.Text = "EXCEPTIONAL" And vg2change.Text <> "EXCEPTIONAL" Then
                        vg1startbox.Checked = True
                    ElseIf vg2change.Text = "EXCEPTIONAL" And vg1change.Text <> "EXCEPTIONAL" Then
                        vg2startbox.Checked = True
                    ElseIf vg1change.Text = "BETTER" And vg2change.Text <> "BETTER" Then
                        vg1startbox.Checked = True
                    ElseIf vg2change.Text = "BETTER" And vg1change.Text <> "BETTER" Then
                        vg2startbox.Checked = True
                    ElseIf vg1change.Text = "WORSE" And vg2change.Text <> "WORSE" Then
                        ' Reaching the WORSE tests means both labels are EXCEPTIONAL, both are
                        ' BETTER, or each is WORSE or "-". Only a WORSE against "-" is decided
                        ' here, and the "-" goalie wins.
                        vg2startbox.Checked = True
                    ElseIf vg2change.Text = "WORSE" And vg1change.Text <> "WORSE" Then
                        vg1startbox.Checked = True
                    ElseIf vgoalie1start < 6 Then
                        ' Equal labels end at the flip. vgoalie1start 1 to 5 starts goalie 1 and 6
                        ' to 10 starts goalie 2. For example, both at 4 with EXCEPTIONAL and a
                        ' flip of 7 starts goalie 2.
                        vg1startbox.Checked = True
                    Else
                        vg2startbox.Checked = True
                    End If
                End If
            ElseIf vgstatus(1) = "OUT" And vgstatus(0) <> "OUT" And vgstatus(2) <> "OUT" Then
                ' Goalies 1 and 3 remain, and the same ladder applies. For example, 6 against 5
                ' starts goalie 3 outright.
                If vgoalie1rating < vgoalie3rating Then
                    vg1startbox.Checked = True
                ElseIf vgoalie3rating < vgoalie1rating Then
                    vg3startbox.Checked = True
                Else
                    If vg1change.Text = "EXCEPTIONAL" And vg3change.Text <> "EXCEPTIONAL" Then
                        vg1startbox.Checked = True
                    ElseIf vg3change.Text = "EXCEPTIONAL" And vg1change.Text <> "EXCEPTIONAL" Then
                        vg3startbox.Checked = True
                    ElseIf vg1change.Text = "BETTER" And vg3change.Text <> "BETTER" Then
                        vg1startbox.Checked = True
                    ElseIf vg3change.Text = "BETTER" And vg1change.Text <> "BETTER" Then
                        vg3startbox.Checked = True
                    ElseIf vg1change.Text = "WORSE" And vg3change.Text <> "WORSE" Then
                        vg3startbox.Checked = True
                    ElseIf vg3change.Text = "WORSE" And vg1change.Text <> "WORSE" Then
                        vg1startbox.Checked = True
                    ElseIf vgoalie1start < 6 Then
                        vg1startbox.Checked = True
                    Else
                        vg3startbox.Checked = True
                    End If
                End If
            ElseIf vgstatus(0) = "OUT" And vgstatus(1) <> "OUT" And vgstatus(2) <> "OUT" Then
                ' Goalies 2 and 3 remain. Goalie 3 is tested first at every step, so it takes the
                ' low half of the flip.
                If vgoalie3rating < vgoalie2rating Then
                    vg3startbox.Checked = True
                ElseIf vgoalie2rating < vgoalie3rating Then
                    vg2startbox.Checked = True
                Else
                    If vg3change.Text = "EXCEPTIONAL" And vg2change.Text <> "EXCEPTIONAL" Then
                        vg3startbox.Checked = True
                    ElseIf vg2change.Text = "EXCEPTIONAL" And vg3change.Text <> "EXCEPTIONAL" Then
                        vg2startbox.Checked = True
                    ElseIf vg3change.Text = "BETTER" And vg2change.Text <> "BETTER" Then
                        vg3startbox.Checked = True
                    ElseIf vg2change.Text = "BETTER" And vg3change.Text <> "BETTER" Then
                        vg2startbox.Checked = True
                    ElseIf vg3change.Text = "WORSE" And vg2change.Text <> "WORSE" Then
                        vg2startbox.Checked = True
                    ElseIf vg2change.Text = "WORSE" And vg3change.Text <> "WORSE" Then
                        vg3startbox.Checked = True
                    ElseIf vgoalie1start < 6 Then
                        ' In this pairing a flip of 1 to 5 starts goalie 3 and 6 to 10 starts
                        ' goalie 2.
                        vg3startbox.Checked = True
                    Else
                        vg2startbox.Checked = True
                    End If
                End If
            End If
        End If

        If hcontrol.SelectedIndex = 0 Then
            ' The home default also keys on Enabled, so it skips empty slots and slots disabled by
            ' a scratch.
            If hg1startbox.Enabled = True Then
                hg1startbox.Checked = True
            ElseIf hg2startbox.Enabled = True Then
                hg2startbox.Checked = True
            Else
                hg3startbox.Checked = True
            End If
        Else
            ' Same starter rules as the visitor side, with hgoalie1start as the final coin flip.
            If hgstatus(0) = "OUT" And hgstatus(1) = "OUT" Then
                ' As on the visitor side, the two-OUT cases come before the one-OUT pairings.
                hg3startbox.Checked = True
            ElseIf hgstatus(0) = "OUT" And hgstatus(2) = "OUT" Then
                hg2startbox.Checked = True
            ElseIf hgstatus(1) = "OUT" And hgstatus(2) = "OUT" Then
                hg1startbox.Checked = True
            ElseIf hgstatus(2) = "OUT" And hgstatus(0) <> "OUT" And hgstatus(1) <> "OUT" Then
                ' The reverse test is written with ">" instead of swapped operands, which gives
                ' the same outcome as the visitor side.
                If hgoalie1rating < hgoalie2rating Then
                    hg1startbox.Checked = True
                ElseIf hgoalie1rating > hgoalie2rating Then
                    hg2startbox.Checked = True
                Else
                    If hg1change.Text = "EXCEPTIONAL" And hg2change.Text <> "EXCEPTIONAL" Then
                        hg1startbox.Checked = True
                    ElseIf hg2change.Text = "EXCEPTIONAL" And hg1change.Text <> "EXCEPTIONAL" Then
                        hg2startbox.Checked = True
                    ElseIf hg1change.Text = "BETTER" And hg2change.Text <> "BETTER" Then
                        hg1startbox.Checked = True
                    ElseIf hg2change.Text = "BETTER" And hg1change.Text <> "BETTER" Then
                        hg2startbox.Checked = True
                    ElseIf hg1change.Text = "WORSE" And hg2change.Text <> "WORSE" Then
                        ' A WORSE label only loses here after both the EXCEPTIONAL and BETTER
                        ' tests fail to separate the pair.
                        hg2startbox.Checked = True
                    ElseIf hg2change.Text = "WORSE" And hg1change.Text <> "WORSE" Then
                        hg1startbox.Checked = True
                    ElseIf hgoalie1start < 6 Then
                        hg1startbox.Checked = True
                    Else
                        hg2startbox.Checked = True
                    End If
                End If
            ElseIf hgstatus(2) <> "OUT" And hgstatus(0) <> "OUT" And hgstatus(1) = "OUT" Then
                ' Home goalies 1 and 3 remain. On a full tie hgoalie1start 1 to 5 starts goalie 1.
                If hgoalie1rating < hgoalie3rating Then
                    hg1startbox.Checked = True
                ElseIf hgoalie1rating > hgoalie3rating Then
                    hg3startbox.Checked = True
                Else
                    If hg1change.Text = "EXCEPTIONAL" And hg3change.Text <> "EXCEPTIONAL" Then
                        hg1startbox.Checked = True
                    ElseIf hg3change.Text = "EXCEPTIONAL" And hg1change.Text <> "EXCEPTIONAL" Then
                        hg3startbox.Checked = True
                    ElseIf hg1change.Text = "BETTER" And hg3change.Text <> "BETTER" Then
                        hg1startbox.Checked = True
                    ElseIf hg3change.Text = "BETTER" And hg1change.Text <> "BETTER" Then
                        hg3startbox.Checked = True
                    ElseIf hg1change.Text = "WORSE" And hg3change.Text <> "WORSE" Then
                        hg3startbox.Checked = True
                    ElseIf hg3change.Text = "WORSE" And hg1change.Text <> "WORSE" Then
                        hg1startbox.Checked = True
                    ElseIf hgoalie1start < 6 Then
                        hg1startbox.Checked = True
                    Else
                        hg3startbox.Checked = True
                    End If
                End If
            ElseIf hgstatus(2) <> "OUT" And hgstatus(0) = "OUT" And hgstatus(1) <> "OUT" Then
                ' Home goalies 2 and 3 remain, with goalie 3 favoured by a low flip, matching the
                ' visitor pairing.
                If hgoalie3rating < hgoalie2rating Then
                    hg3startbox.Checked = True
                ElseIf hgoalie3rating > hgoalie2rating Then
                    hg2startbox.Checked = True
                Else
                    If hg3change.Text = "EXCEPTIONAL" And hg2change.Text <> "EXCEPTIONAL" Then
                        hg3startbox.Checked = True
                    ElseIf hg2change.Text = "EXCEPTIONAL" And hg3change.Text <> "EXCEPTIONAL" Then
                        hg2startbox.Checked = True
                    ElseIf hg3change.Text = "BETTER" And hg2change.Text <> "BETTER" Then
                        hg3startbox.Checked = True
                    ElseIf hg2change.Text = "BETTER" And hg3change.Text <> "BETTER" Then
                        hg2startbox.Checked = True
                    ElseIf hg3change.Text = "WORSE" And hg2change.Text <> "WORSE" Then
                        hg2startbox.Checked = True
                    ElseIf hg2change.Text = "WORSE" And hg3change.Text <> "WORSE" Then
                        hg3startbox.Checked = True
                    ElseIf hgoalie1start < 6 Then
                        hg3startbox.Checked = True
                    Else
                        hg2startbox.Checked = True
                    End If
                End If
            Else
                '***************************
                'home goalie 1 vs  2
                '***************************
                If hgoalie2rating < hgoalie3rating Then
                    ' This branch runs only when none of the five status patterns above matches.
                    ' Goalie 1 starts whenever its rating is not above the lower of goalies 2 and
                    ' 3. When it is above, hgoalie1start 1 to 5 still starts goalie 1 and 6 to 10
                    ' starts the other. For example, with 6, 4, 5 a flip of 8 starts goalie 2.
                    If hgoalie1rating > hgoalie2rating Then
                        If hgoalie1start < 6 Then
                            hg1startbox.Checked = True
                        Else
                            hg2startbox.Checked = True
                        End If
                    Else
                        hg1startbox.Checked = True
                    End If
                ElseIf hgoalie2rating = hgoalie3rating And hgoalie1start < 6 Then
                    '***************************
                    '        ' home goalie 2 vs 3
                    '***************************
                    If hgoalie1rating > hgoalie2rating Then
                        If hgoalie1start < 6 Then
                            hg1startbox.Checked = True
                        Else
                            hg2startbox.Checked = True
                        End If
                    Else
                        hg1startbox.Checked = True
                    End If
                Else
                    '***************************
                    '       ' home goalie 1 vs  3
                    '***************************
                    If hgoalie1rating > hgoalie3rating Then
                        If hgoalie1start < 6 Then
                            hg1startbox.Checked = True
                        Else
                            hg3startbox.Checked = True
                        End If
                    Else
                        hg1startbox.Checked = True
                    End If
                End If
            End If
        End If

        ' The goalie panel only appears once every check has passed. It is placed at (-1, -3) on
        ' the form, and focus moves to Button8.
        GoaliePanel.Location = New Point(-1, -3)
        ' Every Exit Sub above returns before this point, so the panel only shows after the raw
        ' arrays are written and the starter boxes are set. The location is relative to the
        ' panel's parent.
        GoaliePanel.Visible = True
        ' Focus moves only to a control that can take focus, such as one that is visible and
        ' enabled. The Boolean it returns is not used here.
        Button8.Focus()

    End Sub

End Class
