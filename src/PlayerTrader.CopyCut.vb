' Handles the home copy, home cut and visitor cut buttons by reading one marked player or goalie
' row from a side's roster grids into that side's htraded or vtraded fields. Each handler checks
' that side's TRADEplayer or TRADEgoalie flag. It then walks the grid rows from index 0 until a
' row's first cell has a SelectionBackColor equal to the team name label's ForeColor, and copies
' that row's name and stats. When the side's locale box reads "F~A~F", players come only from the
' offense grid and goalies from the defense grid. Otherwise players are looked for in offense and
' defense together, and goalies in the goalie grid. After the read, the other side's paste button
' is enabled when both sides trade the same kind or when that side's locale reads "F~A~F", and the
' partner button on the same side is re-enabled.
Option Explicit On
Option Infer Off
Imports System.Data.OleDb

Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the marked home row into the htraded fields without changing any grid, then enables
    ''' hcut. It shares its search with hcut_Click and differs in the button it disables and in its
    ''' goalie loop's stop test.
    ''' </summary>
    Private Sub hcopy_Click(sender As System.Object, e As System.EventArgs) Handles hcopy.Click
        Dim rowcount As Integer = 0

        ' Player and goalie trades are exclusive here. If hTRADEplayer is set, the goalie branch
        ' is skipped. If neither flag is set, nothing is read and only the button updates at the
        ' end run.
        If hTRADEplayer = True Then
            hcopy.Enabled = False
            htradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            If homelocale.Text = "F~A~F" Then
                While HaveData = False
                    ' A row counts as selected only by its first cell's SelectionBackColor
                    ' matching homename's ForeColor. Nothing else bounds rowcount, so a marked row
                    ' must be present before rowcount reaches the grid's row count.
                    If homeoffense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homeoffense.Item(0, rowcount).Value
                        ' Columns 2 to 6 supply PTS, G, PM, PIM and AGE in that order; column 1 is
                        ' not read.
                        htradedPTS = homeoffense.Item(2, rowcount).Value
                        htradedG = homeoffense.Item(3, rowcount).Value
                        htradedPM = homeoffense.Item(4, rowcount).Value
                        htradedPIM = homeoffense.Item(5, rowcount).Value
                        htradedAGE = homeoffense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            Else


                ' Both grids are tested at the same index before moving on, with offense first, so
                ' the lowest marked index wins. For example, if offense row 3 and defense row 1
                ' are both marked, defense is taken when rowcount is 1. The defense grid must also
                ' have a row at every index tested.
                While HaveData = False
                    If homeoffense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homeoffense.Item(0, rowcount).Value
                        htradedPTS = homeoffense.Item(2, rowcount).Value
                        htradedG = homeoffense.Item(3, rowcount).Value
                        htradedPM = homeoffense.Item(4, rowcount).Value
                        htradedPIM = homeoffense.Item(5, rowcount).Value
                        htradedAGE = homeoffense.Item(6, rowcount).Value
                    ElseIf homedefense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homedefense.Item(0, rowcount).Value
                        htradedPTS = homedefense.Item(2, rowcount).Value
                        htradedG = homedefense.Item(3, rowcount).Value
                        htradedPM = homedefense.Item(4, rowcount).Value
                        htradedPIM = homedefense.Item(5, rowcount).Value
                        htradedAGE = homedefense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            End If
            HaveData = False
            rowcount = 0
        ElseIf hTRADEgoalie = True Then
            hcopy.Enabled = False
            htradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            ' The locale is checked on every pass rather than once before the loop.
            While HaveData = False

                ' In "F~A~F" mode the goalie comes from the defense grid, otherwise from
                ' homegoalie. Either way, columns 0, 2, 3 and 4 give name, GP, ADJ and AGE.
                If homelocale.Text = "F~A~F" Then
                    If homedefense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homedefense.Item(0, rowcount).Value
                        htradedGP = homedefense.Item(2, rowcount).Value
                        htradedADJ = homedefense.Item(3, rowcount).Value
                        htradedAGE = homedefense.Item(4, rowcount).Value
                    End If
                    rowcount += 1
                Else
                    If homegoalie.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homegoalie.Item(0, rowcount).Value
                        htradedGP = homegoalie.Item(2, rowcount).Value
                        htradedADJ = homegoalie.Item(3, rowcount).Value
                        htradedAGE = homegoalie.Item(4, rowcount).Value
                    End If
                    rowcount += 1
                End If
            End While
            HaveData = False
            rowcount = 0

        End If

        ' vpaste is enabled when both sides trade the same kind, goalie for goalie or player for
        ' player. A player/goalie mix enables it only when the visitor locale is "F~A~F". Nothing
        ' here disables vpaste, so in the other cases it keeps its earlier state.
        If vTRADEgoalie = True And hTRADEgoalie = True Then
            vpaste.Enabled = True
        ElseIf vTRADEplayer = True And hTRADEplayer = True Then
            vpaste.Enabled = True
        Else
            If visitorlocale.Text = "F~A~F" Then
                vpaste.Enabled = True
            End If
        End If
        ' hcopy was disabled only inside a branch, so with neither flag set both home buttons end
        ' up enabled.
        hcut.Enabled = True
    End Sub
    ''' <summary>
    ''' Does the same work as the home handlers for the visitor side: reads the row marked with
    ''' visitorname's ForeColor into the vtraded fields, then enables hpaste and vcopy.
    ''' </summary>
    Private Sub vcut_Click(sender As System.Object, e As System.EventArgs) Handles vcut.Click
        Dim rowcount As Integer = 0

        If vTRADEplayer = True Then
            vcut.Enabled = False
            vtradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            ' With locale "F~A~F", only visitoroffense is searched for players, and visitordefense
            ' is not read at all.
            If visitorlocale.Text = "F~A~F" Then
                While HaveData = False
                    If visitoroffense.Item(0, rowcount).Style.SelectionBackColor = visitorname.ForeColor Then
                        HaveData = True
                        vtradedplayer = visitoroffense.Item(0, rowcount).Value
                        vtradedPTS = visitoroffense.Item(2, rowcount).Value
                        vtradedG = visitoroffense.Item(3, rowcount).Value
                        vtradedPM = visitoroffense.Item(4, rowcount).Value
                        vtradedPIM = visitoroffense.Item(5, rowcount).Value
                        vtradedAGE = visitoroffense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            Else


                ' At each index offense is tested before defense, so the first index marked in
                ' either grid decides which grid the player comes from.
                While HaveData = False
                    If visitoroffense.Item(0, rowcount).Style.SelectionBackColor = visitorname.ForeColor Then
                        HaveData = True
                        vtradedplayer = visitoroffense.Item(0, rowcount).Value
                        vtradedPTS = visitoroffense.Item(2, rowcount).Value
                        vtradedG = visitoroffense.Item(3, rowcount).Value
                        vtradedPM = visitoroffense.Item(4, rowcount).Value
                        vtradedPIM = visitoroffense.Item(5, rowcount).Value
                        vtradedAGE = visitoroffense.Item(6, rowcount).Value
                    ElseIf visitordefense.Item(0, rowcount).Style.SelectionBackColor = visitorname.ForeColor Then
                        HaveData = True
                        vtradedplayer = visitordefense.Item(0, rowcount).Value
                        vtradedPTS = visitordefense.Item(2, rowcount).Value
                        vtradedG = visitordefense.Item(3, rowcount).Value
                        vtradedPM = visitordefense.Item(4, rowcount).Value
                        vtradedPIM = visitordefense.Item(5, rowcount).Value
                        vtradedAGE = visitordefense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            End If
            HaveData = False
            rowcount = 0
        ElseIf vTRADEgoalie = True Then
            vcut.Enabled = False
            vtradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            ' The stop test is vtradedplayer, not HaveData, so a marked row whose first cell gives
            ' an empty name does not end the search and later rows are scanned. The clear just
            ' above is what lets the loop start.
            While vtradedplayer = ""
                ' Goalies come from visitordefense in "F~A~F" mode and from visitorgoalie
                ' otherwise, with the same column layout as the home goalie read.
                If visitorlocale.Text = "F~A~F" Then
                    If visitordefense.Item(0, rowcount).Style.SelectionBackColor = visitorname.ForeColor Then
                        HaveData = True
                        vtradedplayer = visitordefense.Item(0, rowcount).Value
                        vtradedGP = visitordefense.Item(2, rowcount).Value
                        vtradedADJ = visitordefense.Item(3, rowcount).Value
                        vtradedAGE = visitordefense.Item(4, rowcount).Value
                    End If

                    rowcount += 1
                Else
                    If visitorgoalie.Item(0, rowcount).Style.SelectionBackColor = visitorname.ForeColor Then
                        HaveData = True
                        vtradedplayer = visitorgoalie.Item(0, rowcount).Value
                        vtradedGP = visitorgoalie.Item(2, rowcount).Value
                        vtradedADJ = visitorgoalie.Item(3, rowcount).Value
                        vtradedAGE = visitorgoalie.Item(4, rowcount).Value
                    End If
                    rowcount += 1
                End If
            End While
            HaveData = False
            rowcount = 0
        End If

        ' hpaste is enabled when the two sides' trade kinds match, or when the home locale is
        ' "F~A~F" whatever the kinds.
        If hTRADEgoalie = True And vTRADEgoalie = True Then
            hpaste.Enabled = True
        ElseIf hTRADEplayer = True And vTRADEplayer = True Then
            hpaste.Enabled = True
        Else
            If homelocale.Text = "F~A~F" Then
                hpaste.Enabled = True
            End If
        End If
        ' vcut has already disabled itself in whichever branch ran, and vcopy is enabled in every
        ' case.
        vcopy.Enabled = True
    End Sub


    ''' <summary>
    ''' Same search and field writes as hcopy_Click. It differs in disabling hcut, re-enabling
    ''' hcopy, and letting its goalie loop stop only on a non-empty htradedplayer.
    ''' </summary>
    Private Sub hcut_Click(sender As System.Object, e As System.EventArgs) Handles hcut.Click
        Dim rowcount As Integer = 0

        If hTRADEplayer = True Then
            hcut.Enabled = False
            htradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            ' In "F~A~F" mode only homeoffense is scanned for players.
            If homelocale.Text = "F~A~F" Then
                While HaveData = False
                    If homeoffense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homeoffense.Item(0, rowcount).Value
                        htradedPTS = homeoffense.Item(2, rowcount).Value
                        htradedG = homeoffense.Item(3, rowcount).Value
                        htradedPM = homeoffense.Item(4, rowcount).Value
                        htradedPIM = homeoffense.Item(5, rowcount).Value
                        htradedAGE = homeoffense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            Else


                ' Offense is tested before defense at each index, as in hcopy_Click.
                While HaveData = False
                    If homeoffense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homeoffense.Item(0, rowcount).Value
                        htradedPTS = homeoffense.Item(2, rowcount).Value
                        htradedG = homeoffense.Item(3, rowcount).Value
                        htradedPM = homeoffense.Item(4, rowcount).Value
                        htradedPIM = homeoffense.Item(5, rowcount).Value
                        htradedAGE = homeoffense.Item(6, rowcount).Value
                    ElseIf homedefense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homedefense.Item(0, rowcount).Value
                        htradedPTS = homedefense.Item(2, rowcount).Value
                        htradedG = homedefense.Item(3, rowcount).Value
                        htradedPM = homedefense.Item(4, rowcount).Value
                        htradedPIM = homedefense.Item(5, rowcount).Value
                        htradedAGE = homedefense.Item(6, rowcount).Value
                    End If
                    rowcount += 1
                End While
            End If
            HaveData = False
            rowcount = 0
        ElseIf hTRADEgoalie = True Then
            hcut.Enabled = False
            htradedplayer = ""
            rowcount = 0
            Dim HaveData As Boolean = False
            ' The loop ends only once a marked row yields a non-empty name; HaveData is set but
            ' not tested. Clearing htradedplayer just above is what lets the loop start.
            While htradedplayer = ""

                ' Goalies come from homedefense in "F~A~F" mode and from homegoalie otherwise,
                ' with columns 0, 2, 3 and 4 as name, GP, ADJ and AGE.
                If homelocale.Text = "F~A~F" Then
                    If homedefense.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homedefense.Item(0, rowcount).Value
                        htradedGP = homedefense.Item(2, rowcount).Value
                        htradedADJ = homedefense.Item(3, rowcount).Value
                        htradedAGE = homedefense.Item(4, rowcount).Value
                    End If

                    rowcount += 1
                Else
                    If homegoalie.Item(0, rowcount).Style.SelectionBackColor = homename.ForeColor Then
                        HaveData = True
                        htradedplayer = homegoalie.Item(0, rowcount).Value
                        htradedGP = homegoalie.Item(2, rowcount).Value
                        htradedADJ = homegoalie.Item(3, rowcount).Value
                        htradedAGE = homegoalie.Item(4, rowcount).Value
                    End If
                    rowcount += 1
                End If
            End While
            HaveData = False
            rowcount = 0
        End If

        ' Same paste rule as hcopy_Click: matching kinds, or a visitor locale of "F~A~F", enable
        ' vpaste.
        If vTRADEgoalie = True And hTRADEgoalie = True Then
            vpaste.Enabled = True
        ElseIf vTRADEplayer = True And hTRADEplayer = True Then
            vpaste.Enabled = True
        Else
            If visitorlocale.Text = "F~A~F" Then
                vpaste.Enabled = True
            End If

        End If
        ' The two home buttons alternate: each click disables its own button inside a branch and
        ' enables the other.
        hcopy.Enabled = True

    End Sub


End Class
