' Keeps the develop button in step with the player stat grid. The button is turned on only when
' the visitor name box is not empty and every roster row that has a name also has all of its stat
' boxes filled. CheckForBlanks does the work: it scans ten skater rows with the vo prefix, ten
' with the vd prefix and three goalie rows with the vg prefix, then writes the button's Enabled
' flag once at the end. Each stat box's TextChanged handler calls CheckForBlanks, so the button is
' recomputed after every edit to any stat box. No state is kept between calls; each run reads the
' current Text of the controls from scratch.
Imports System.Data.OleDb
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every roster row in a fixed order and folds the result into one flag, CanContinue,
    ''' which can only go from True to False. A row counts only when its name box holds something
    ''' other than white space. A row with a blank name is skipped even if its stat boxes are empty
    ''' or partly filled, so unused rows never block the button. A counted row needs each stat box
    ''' to be non-empty, tested against "" exactly, so a box holding only a space passes. The method
    ''' returns nothing; its only effect is the value of DEVELOPBUTTON.Enabled.
    ''' </summary>
    Private Sub CheckForBlanks()
        ' see if any of the textboxes in the game are empty. If not, enable the develop
        ' button. 
        Dim CanContinue As Boolean = True
        CanContinue = True
        ' The button is switched off before any checks. The final If sets it again either way
        ' within the same call, so on return its state depends only on CanContinue.
        DEVELOPBUTTON.Enabled = False
        ' The visitor name uses a plain empty-string test, unlike the row names, so a name made
        ' only of spaces is accepted here. When this test fails, the guard on each later row skips
        ' every row scan, because the outcome is already decided.
        If visitorname.Text = "" Then CanContinue = False
        ' away team
        If String.IsNullOrWhiteSpace(voname0.Text) Then
        Else
            ' In the first skater row, a blank name means the row is unused and skipped. Here the
            ' name test has no CanContinue guard, which changes nothing because a row can only set
            ' the flag to False. Example: name "Lee", GP "12", SH "30", G "" and the rest filled
            ' makes CanContinue False, and the button stays off.
            If voGP0.Text = "" Or
                voSH0.Text = "" Or
                voG0.Text = "" Or
                voPIM0.Text = "" Or
                voPLUS0.Text = "" Or
                voPTS0.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' From here on, each row is also skipped when CanContinue is already False. Nothing later
        ' can set it back to True, so skipping saves work but cannot change the outcome. VB's Or
        ' evaluates both operands, so the name box is still read even when the flag is already
        ' False.
        If String.IsNullOrWhiteSpace(voname1.Text) Or CanContinue = False Then
        Else
            ' A named skater row needs all six of its boxes non-empty: GP, SH, G, PIM, PLUS and
            ' PTS. One empty box among them is enough to keep the button off.
            If voGP1.Text = "" Or
                voSH1.Text = "" Or
                voG1.Text = "" Or
                voPIM1.Text = "" Or
                voPLUS1.Text = "" Or
                voPTS1.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname2.Text) Or CanContinue = False Then
        Else
            If voGP2.Text = "" Or
                voSH2.Text = "" Or
                voG2.Text = "" Or
                voPIM2.Text = "" Or
                voPLUS2.Text = "" Or
                voPTS2.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname3.Text) Or CanContinue = False Then
        Else
            If voGP3.Text = "" Or
                voSH3.Text = "" Or
                voG3.Text = "" Or
                voPIM3.Text = "" Or
                voPLUS3.Text = "" Or
                voPTS3.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname4.Text) Or CanContinue = False Then
        Else
            If voGP4.Text = "" Or
                voSH4.Text = "" Or
                voG4.Text = "" Or
                voPIM4.Text = "" Or
                voPLUS4.Text = "" Or
                voPTS4.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' Rows are judged one at a time. For example, if rows 0 to 5 are named and complete and
        ' rows 6 to 9 have blank names, the scan passes those later rows without looking at their
        ' stats, and the button can turn on.
        If String.IsNullOrWhiteSpace(voname5.Text) Or CanContinue = False Then
        Else
            If voGP5.Text = "" Or
                voSH5.Text = "" Or
                voG5.Text = "" Or
                voPIM5.Text = "" Or
                voPLUS5.Text = "" Or
                voPTS5.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname6.Text) Or CanContinue = False Then
        Else
            If voGP6.Text = "" Or
                voSH6.Text = "" Or
                voG6.Text = "" Or
                voPIM6.Text = "" Or
                voPLUS6.Text = "" Or
                voPTS6.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname7.Text) Or CanContinue = False Then
        Else
            If voGP7.Text = "" Or
                voSH7.Text = "" Or
                voG7.Text = "" Or
                voPIM7.Text = "" Or
                voPLUS7.Text = "" Or
                voPTS7.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname8.Text) Or CanContinue = False Then
        Else
            If voGP8.Text = "" Or
                voSH8.Text = "" Or
                voG8.Text = "" Or
                voPIM8.Text = "" Or
                voPLUS8.Text = "" Or
                voPTS8.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(voname9.Text) Or CanContinue = False Then
        Else
            If voGP9.Text = "" Or
                voSH9.Text = "" Or
                voG9.Text = "" Or
                voPIM9.Text = "" Or
                voPLUS9.Text = "" Or
                voPTS9.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' The vd rows repeat the vo test with the same six stats per row, numbered 0 to 9. A grid
        ' with all twenty skater rows named therefore needs 120 filled skater boxes.
        If String.IsNullOrWhiteSpace(vdname0.Text) Or CanContinue = False Then
        Else
            If vdGP0.Text = "" Or
                vdSH0.Text = "" Or
                vdG0.Text = "" Or
                vdPIM0.Text = "" Or
                vdPLUS0.Text = "" Or
                vdPTS0.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname1.Text) Or CanContinue = False Then
        Else
            If vdGP1.Text = "" Or
                vdSH1.Text = "" Or
                vdG1.Text = "" Or
                vdPIM1.Text = "" Or
                vdPLUS1.Text = "" Or
                vdPTS1.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname2.Text) Or CanContinue = False Then
        Else
            If vdGP2.Text = "" Or
                vdSH2.Text = "" Or
                vdG2.Text = "" Or
                vdPIM2.Text = "" Or
                vdPLUS2.Text = "" Or
                vdPTS2.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname3.Text) Or CanContinue = False Then
        Else
            If vdGP3.Text = "" Or
                vdSH3.Text = "" Or
                vdG3.Text = "" Or
                vdPIM3.Text = "" Or
                vdPLUS3.Text = "" Or
                vdPTS3.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' As with the vo rows, a name box holding only spaces counts as blank here, so stats typed
        ' under such a name are never checked and cannot block the button.
        If String.IsNullOrWhiteSpace(vdname4.Text) Or CanContinue = False Then
        Else
            If vdGP4.Text = "" Or
                vdSH4.Text = "" Or
                vdG4.Text = "" Or
                vdPIM4.Text = "" Or
                vdPLUS4.Text = "" Or
                vdPTS4.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname5.Text) Or CanContinue = False Then
        Else
            If vdGP5.Text = "" Or
                vdSH5.Text = "" Or
                vdG5.Text = "" Or
                vdPIM5.Text = "" Or
                vdPLUS5.Text = "" Or
                vdPTS5.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname6.Text) Or CanContinue = False Then
        Else
            If vdGP6.Text = "" Or
                vdSH6.Text = "" Or
                vdG6.Text = "" Or
                vdPIM6.Text = "" Or
                vdPLUS6.Text = "" Or
                vdPTS6.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname7.Text) Or CanContinue = False Then
        Else
            If vdGP7.Text = "" Or
                vdSH7.Text = "" Or
                vdG7.Text = "" Or
                vdPIM7.Text = "" Or
                vdPLUS7.Text = "" Or
                vdPTS7.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname8.Text) Or CanContinue = False Then
        Else
            If vdGP8.Text = "" Or
                vdSH8.Text = "" Or
                vdG8.Text = "" Or
                vdPIM8.Text = "" Or
                vdPLUS8.Text = "" Or
                vdPTS8.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vdname9.Text) Or CanContinue = False Then
        Else
            If vdGP9.Text = "" Or
                vdSH9.Text = "" Or
                vdG9.Text = "" Or
                vdPIM9.Text = "" Or
                vdPLUS9.Text = "" Or
                vdPTS9.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' Goalie rows test three stats, SV, SH and GP, instead of six, and there are only three
        ' goalie rows, 0 to 2. With every row named, the whole scan covers 120 skater boxes plus 9
        ' goalie boxes, 129 in all.
        If String.IsNullOrWhiteSpace(vgname0.Text) Or CanContinue = False Then
        Else
            If vgSV0.Text = "" Or
                vgSH0.Text = "" Or
                vgGP0.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        If String.IsNullOrWhiteSpace(vgname1.Text) Or CanContinue = False Then
        Else
            If vgSV1.Text = "" Or
                vgSH1.Text = "" Or
                vgGP1.Text = "" Then
                CanContinue = False
            Else
            End If
        End If
        ' This is the last row scanned. The name-and-flag guard works exactly as it does for the
        ' skater rows.
        If String.IsNullOrWhiteSpace(vgname2.Text) Or CanContinue = False Then
        Else
            If vgSV2.Text = "" Or
                vgSH2.Text = "" Or
                vgGP2.Text = "" Then
                CanContinue = False
            Else
            End If
        End If

        ' This single assignment is the state the user sees, because the earlier reset is
        ' overwritten within the same call. Example: visitor name "Hawks" with only vo row 0 named
        ' and all six of its boxes filled gives True, and the button turns on.
        If CanContinue = True Then
            DEVELOPBUTTON.Enabled = True
        Else
            DEVELOPBUTTON.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Each TextChanged handler in this file does the same thing. It reruns the whole scan, not
    ''' just the row it belongs to, because the flag is rebuilt from scratch each time and any one
    ''' box can decide it. The Handles clause ties the method to its control, so a renamed or
    ''' removed control in the designer needs this clause changed to match.
    ''' </summary>
    Private Sub voGP0_TextChanged(sender As Object, e As EventArgs) Handles voGP0.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' TextChanged also fires when code sets Text, so filling the grid in code reruns the scan once
    ''' for each box assigned.
    ''' </summary>
    Private Sub voGP1_TextChanged(sender As Object, e As EventArgs) Handles voGP1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP2_TextChanged(sender As Object, e As EventArgs) Handles voGP2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP3_TextChanged(sender As Object, e As EventArgs) Handles voGP3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP4_TextChanged(sender As Object, e As EventArgs) Handles voGP4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP5_TextChanged(sender As Object, e As EventArgs) Handles voGP5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP6_TextChanged(sender As Object, e As EventArgs) Handles voGP6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP7_TextChanged(sender As Object, e As EventArgs) Handles voGP7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP8_TextChanged(sender As Object, e As EventArgs) Handles voGP8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voGP9_TextChanged(sender As Object, e As EventArgs) Handles voGP9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd game-count boxes for rows 0 to 9, wired the same way as the vo ones above.
    ''' </summary>
    Private Sub vdGP0_TextChanged(sender As Object, e As EventArgs) Handles vdGP0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP1_TextChanged(sender As Object, e As EventArgs) Handles vdGP1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP2_TextChanged(sender As Object, e As EventArgs) Handles vdGP2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP3_TextChanged(sender As Object, e As EventArgs) Handles vdGP3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP4_TextChanged(sender As Object, e As EventArgs) Handles vdGP4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP5_TextChanged(sender As Object, e As EventArgs) Handles vdGP5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP6_TextChanged(sender As Object, e As EventArgs) Handles vdGP6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP7_TextChanged(sender As Object, e As EventArgs) Handles vdGP7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP8_TextChanged(sender As Object, e As EventArgs) Handles vdGP8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdGP9_TextChanged(sender As Object, e As EventArgs) Handles vdGP9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vo SH boxes. Clearing one in a named row turns the button off at once, because
    ''' the rescan runs on this change.
    ''' </summary>
    Private Sub voSH0_TextChanged(sender As Object, e As EventArgs) Handles voSH0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH1_TextChanged(sender As Object, e As EventArgs) Handles voSH1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH2_TextChanged(sender As Object, e As EventArgs) Handles voSH2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH3_TextChanged(sender As Object, e As EventArgs) Handles voSH3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH4_TextChanged(sender As Object, e As EventArgs) Handles voSH4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH5_TextChanged(sender As Object, e As EventArgs) Handles voSH5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH6_TextChanged(sender As Object, e As EventArgs) Handles voSH6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH7_TextChanged(sender As Object, e As EventArgs) Handles voSH7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH8_TextChanged(sender As Object, e As EventArgs) Handles voSH8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voSH9_TextChanged(sender As Object, e As EventArgs) Handles voSH9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd SH boxes for rows 0 to 9, which feed the same six-box test for their row.
    ''' </summary>
    Private Sub vdSH0_TextChanged(sender As Object, e As EventArgs) Handles vdSH0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH1_TextChanged(sender As Object, e As EventArgs) Handles vdSH1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH2_TextChanged(sender As Object, e As EventArgs) Handles vdSH2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH3_TextChanged(sender As Object, e As EventArgs) Handles vdSH3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH4_TextChanged(sender As Object, e As EventArgs) Handles vdSH4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH5_TextChanged(sender As Object, e As EventArgs) Handles vdSH5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH6_TextChanged(sender As Object, e As EventArgs) Handles vdSH6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH7_TextChanged(sender As Object, e As EventArgs) Handles vdSH7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH8_TextChanged(sender As Object, e As EventArgs) Handles vdSH8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdSH9_TextChanged(sender As Object, e As EventArgs) Handles vdSH9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vo G boxes. Every stat box that CheckForBlanks reads has exactly one handler
    ''' in this file, so any edit to those boxes refreshes the button.
    ''' </summary>
    Private Sub voG0_TextChanged(sender As Object, e As EventArgs) Handles voG0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG1_TextChanged(sender As Object, e As EventArgs) Handles voG1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG2_TextChanged(sender As Object, e As EventArgs) Handles voG2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG3_TextChanged(sender As Object, e As EventArgs) Handles voG3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG4_TextChanged(sender As Object, e As EventArgs) Handles voG4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG5_TextChanged(sender As Object, e As EventArgs) Handles voG5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG6_TextChanged(sender As Object, e As EventArgs) Handles voG6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG7_TextChanged(sender As Object, e As EventArgs) Handles voG7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG8_TextChanged(sender As Object, e As EventArgs) Handles voG8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voG9_TextChanged(sender As Object, e As EventArgs) Handles voG9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd G boxes for rows 0 to 9, handled like the others with a full rescan.
    ''' </summary>
    Private Sub vdG0_TextChanged(sender As Object, e As EventArgs) Handles vdG0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG1_TextChanged(sender As Object, e As EventArgs) Handles vdG1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG2_TextChanged(sender As Object, e As EventArgs) Handles vdG2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG3_TextChanged(sender As Object, e As EventArgs) Handles vdG3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG4_TextChanged(sender As Object, e As EventArgs) Handles vdG4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG5_TextChanged(sender As Object, e As EventArgs) Handles vdG5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG6_TextChanged(sender As Object, e As EventArgs) Handles vdG6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG7_TextChanged(sender As Object, e As EventArgs) Handles vdG7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG8_TextChanged(sender As Object, e As EventArgs) Handles vdG8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdG9_TextChanged(sender As Object, e As EventArgs) Handles vdG9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vo PTS boxes. Typing a single space counts as filled for the rescan, since the
    ''' test compares with "" only.
    ''' </summary>
    Private Sub voPTS0_TextChanged(sender As Object, e As EventArgs) Handles voPTS0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS1_TextChanged(sender As Object, e As EventArgs) Handles voPTS1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS2_TextChanged(sender As Object, e As EventArgs) Handles voPTS2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS3_TextChanged(sender As Object, e As EventArgs) Handles voPTS3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS4_TextChanged(sender As Object, e As EventArgs) Handles voPTS4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS5_TextChanged(sender As Object, e As EventArgs) Handles voPTS5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS6_TextChanged(sender As Object, e As EventArgs) Handles voPTS6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS7_TextChanged(sender As Object, e As EventArgs) Handles voPTS7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS8_TextChanged(sender As Object, e As EventArgs) Handles voPTS8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPTS9_TextChanged(sender As Object, e As EventArgs) Handles voPTS9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd PTS boxes for rows 0 to 9.
    ''' </summary>
    Private Sub vdPTS0_TextChanged(sender As Object, e As EventArgs) Handles vdPTS0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS1_TextChanged(sender As Object, e As EventArgs) Handles vdPTS1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS2_TextChanged(sender As Object, e As EventArgs) Handles vdPTS2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS3_TextChanged(sender As Object, e As EventArgs) Handles vdPTS3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS4_TextChanged(sender As Object, e As EventArgs) Handles vdPTS4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS5_TextChanged(sender As Object, e As EventArgs) Handles vdPTS5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS6_TextChanged(sender As Object, e As EventArgs) Handles vdPTS6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS7_TextChanged(sender As Object, e As EventArgs) Handles vdPTS7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS8_TextChanged(sender As Object, e As EventArgs) Handles vdPTS8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPTS9_TextChanged(sender As Object, e As EventArgs) Handles vdPTS9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vo PLUS boxes. The rescan checks only that a box is non-empty, so values such
    ''' as "-3" or text that is not a number still count as filled.
    ''' </summary>
    Private Sub voPLUS0_TextChanged(sender As Object, e As EventArgs) Handles voPLUS0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS1_TextChanged(sender As Object, e As EventArgs) Handles voPLUS1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS2_TextChanged(sender As Object, e As EventArgs) Handles voPLUS2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS3_TextChanged(sender As Object, e As EventArgs) Handles voPLUS3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS4_TextChanged(sender As Object, e As EventArgs) Handles voPLUS4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS5_TextChanged(sender As Object, e As EventArgs) Handles voPLUS5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS6_TextChanged(sender As Object, e As EventArgs) Handles voPLUS6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS7_TextChanged(sender As Object, e As EventArgs) Handles voPLUS7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS8_TextChanged(sender As Object, e As EventArgs) Handles voPLUS8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPLUS9_TextChanged(sender As Object, e As EventArgs) Handles voPLUS9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd PLUS boxes for rows 0 to 9, with the same non-empty-only rule.
    ''' </summary>
    Private Sub vdPLUS0_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS1_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS2_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS3_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS4_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS5_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS6_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS7_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS8_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPLUS9_TextChanged(sender As Object, e As EventArgs) Handles vdPLUS9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vo PIM boxes, which are part of the six required per named skater row.
    ''' </summary>
    Private Sub voPIM0_TextChanged(sender As Object, e As EventArgs) Handles voPIM0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM1_TextChanged(sender As Object, e As EventArgs) Handles voPIM1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM2_TextChanged(sender As Object, e As EventArgs) Handles voPIM2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM3_TextChanged(sender As Object, e As EventArgs) Handles voPIM3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM4_TextChanged(sender As Object, e As EventArgs) Handles voPIM4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM5_TextChanged(sender As Object, e As EventArgs) Handles voPIM5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM6_TextChanged(sender As Object, e As EventArgs) Handles voPIM6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM7_TextChanged(sender As Object, e As EventArgs) Handles voPIM7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM8_TextChanged(sender As Object, e As EventArgs) Handles voPIM8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub voPIM9_TextChanged(sender As Object, e As EventArgs) Handles voPIM9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the vd PIM boxes for rows 0 to 9.
    ''' </summary>
    Private Sub vdPIM0_TextChanged(sender As Object, e As EventArgs) Handles vdPIM0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM1_TextChanged(sender As Object, e As EventArgs) Handles vdPIM1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM2_TextChanged(sender As Object, e As EventArgs) Handles vdPIM2.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM3_TextChanged(sender As Object, e As EventArgs) Handles vdPIM3.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM4_TextChanged(sender As Object, e As EventArgs) Handles vdPIM4.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM5_TextChanged(sender As Object, e As EventArgs) Handles vdPIM5.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM6_TextChanged(sender As Object, e As EventArgs) Handles vdPIM6.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM7_TextChanged(sender As Object, e As EventArgs) Handles vdPIM7.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM8_TextChanged(sender As Object, e As EventArgs) Handles vdPIM8.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vdPIM9_TextChanged(sender As Object, e As EventArgs) Handles vdPIM9.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the goalie SH boxes for rows 0 to 2, one of the three stats each named goalie row
    ''' needs.
    ''' </summary>
    Private Sub vgSH0_TextChanged(sender As Object, e As EventArgs) Handles vgSH0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgSH1_TextChanged(sender As Object, e As EventArgs) Handles vgSH1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgSH2_TextChanged(sender As Object, e As EventArgs) Handles vgSH2.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the goalie GP boxes for rows 0 to 2.
    ''' </summary>
    Private Sub vgGP0_TextChanged(sender As Object, e As EventArgs) Handles vgGP0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgGP1_TextChanged(sender As Object, e As EventArgs) Handles vgGP1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgGP2_TextChanged(sender As Object, e As EventArgs) Handles vgGP2.TextChanged
        CheckForBlanks()
    End Sub

    ''' <summary>
    ''' These are the goalie SV boxes for rows 0 to 2, the last stat wired to the rescan.
    ''' </summary>
    Private Sub vgSV0_TextChanged(sender As Object, e As EventArgs) Handles vgSV0.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgSV1_TextChanged(sender As Object, e As EventArgs) Handles vgSV1.TextChanged
        CheckForBlanks()
    End Sub

    Private Sub vgSV2_TextChanged(sender As Object, e As EventArgs) Handles vgSV2.TextChanged
        CheckForBlanks()
    End Sub


End Class
