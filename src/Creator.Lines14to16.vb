Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recounts all four lines after s14line changes and refreshes the four line labels. The whole
    ''' tally is rebuilt from the current selection of all twenty boxes, so it does not matter which
    ''' box changed or what it held before. SelectedIndexChanged also fires when the index is set
    ''' from code, so this can run while other boxes are still unselected.
    ''' </summary>
    Private Sub s14line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s14line.SelectedIndexChanged
        ' These counters are not local to this handler and keep their values between events. They
        ' must be zeroed before the recount, or the previous tally would be added on top. For
        ' example, a line showing 5 would then show 10.
        line1builder = 0
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' Each box is tested against indexes 0, 1 and 2 in that order. The first match adds one to
        ' that line's counter and skips the rest of the chain, so one box can never add to two
        ' lines.
        If (s1line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s1line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s1line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' The next nineteen blocks repeat this test, changing only the box name. A mistyped name
        ' would count one box twice and skip another, yet the total would still come to 20, so the
        ' colours would not reveal the slip.
        If (s2line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s2line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s2line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s3line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s3line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s3line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s4line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s4line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s4line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s5line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s5line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s5line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s6line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s6line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s6line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s7line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s7line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s7line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s8line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s8line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s8line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s9line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s9line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s9line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' s10line is handled exactly like s1line. Any box, whatever its position in the list, can
        ' land on any of the four lines.
        If (s10line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s10line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s10line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s11line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s11line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s11line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s12line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s12line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s12line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s13line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s13line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s13line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' This box fired the event, and its new index is already visible here, so it is counted
        ' like the others.
        If (s14line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s14line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s14line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' s15line and s16line are read here too. This handler and theirs produce the same tally
        ' from the same selections, whichever box changed.
        If (s15line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s15line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s15line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s16line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s16line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s16line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s17line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s17line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s17line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s18line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s18line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s18line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s19line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s19line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s19line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' s20line is the last of the twenty boxes. With one block per box, and each block adding
        ' exactly one, the counters sum to twenty when this block finishes.
        If (s20line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s20line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s20line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If

        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' A line turns red whenever its count is not exactly 5, whether it has too few or too many
        ' players. Because the counts sum to 20, all four labels are black only when every line
        ' has exactly five. If one line has 6, another has at most 4, so at least two labels are
        ' red.
        If line1builder = 5 Then
            ' Black is set explicitly so that a label turned red on an earlier run goes back to
            ' black once its count reaches 5. Without this branch the red would stay.
            Label38.ForeColor = Color.Black
        Else
            ' For example, counts of 6, 4, 5 and 5 turn Label38 and Label39 red and leave Label41
            ' and Label40 black.
            Label38.ForeColor = Color.Red
        End If
        If line2builder = 5 Then
            Label39.ForeColor = Color.Black
        Else
            Label39.ForeColor = Color.Red
        End If
        If line3builder = 5 Then
            Label41.ForeColor = Color.Black
        Else
            Label41.ForeColor = Color.Red
        End If
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Same recount as the s14line handler, run when s15line changes. The three handlers share
    ''' identical bodies, so a change to the counting rule or the labels must be made in each of
    ''' them to keep the display consistent.
    ''' </summary>
    Private Sub s15line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s15line.SelectedIndexChanged
        ' The counters must be reset here as well. They are shared with the other handlers, and
        ' each handler's totals would otherwise build on the last run's.
        line1builder = 0
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' Only the boxes' current indexes are read, never sender or e. The result depends on the
        ' selections alone and not on which of the three handlers is running.
        If (s1line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s1line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s1line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s2line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s2line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s2line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s3line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s3line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s3line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s4line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s4line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s4line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s5line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s5line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s5line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s6line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s6line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s6line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s7line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s7line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s7line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s8line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s8line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s8line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s9line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s9line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s9line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s10line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s10line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s10line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s11line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s11line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s11line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s12line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s12line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s12line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s13line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s13line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s13line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' s14line is read with its current value here. A change made earlier in s14line is still
        ' reflected when this handler runs later.
        If (s14line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s14line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s14line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' This is the box that fired the event, and its new index is already in place.
        If (s15line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s15line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s15line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s16line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s16line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s16line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s17line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s17line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s17line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s18line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s18line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s18line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s19line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s19line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s19line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s20line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s20line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s20line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If

        ' The label text is rebuilt in full each time, replacing whatever the last handler wrote.
        ' The labels always show the most recent recount.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' The colour is black only when the count is exactly 5. Both 4 and 6 turn the label red.
        If line1builder = 5 Then
            Label38.ForeColor = Color.Black
        Else
            Label38.ForeColor = Color.Red
        End If
        If line2builder = 5 Then
            Label39.ForeColor = Color.Black
        Else
            Label39.ForeColor = Color.Red
        End If
        If line3builder = 5 Then
            Label41.ForeColor = Color.Black
        Else
            Label41.ForeColor = Color.Red
        End If
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Same recount as the s14line and s15line handlers, run when s16line changes. Keep all three
    ''' in step, since any of them may be the last to write the labels.
    ''' </summary>
    Private Sub s16line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s16line.SelectedIndexChanged
        ' The counters are reset before counting because they keep the previous handler's totals.
        line1builder = 0
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' The order in which boxes are visited does not matter. Each box contributes one player,
        ' and only the final four totals are shown.
        If (s1line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s1line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s1line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' Like s1line, s2line is counted before the firing box. Counters only ever go up during
        ' the recount, so the order of the blocks does not affect the totals.
        If (s2line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s2line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s2line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s3line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s3line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s3line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s4line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s4line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s4line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s5line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s5line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s5line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s6line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s6line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s6line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s7line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s7line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s7line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s8line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s8line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s8line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s9line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s9line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s9line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s10line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s10line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s10line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s11line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s11line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s11line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s12line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s12line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s12line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s13line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s13line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s13line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' s14line and s15line are included as well, so this handler reflects changes made through
        ' their handlers.
        If (s14line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s14line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s14line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s15line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s15line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s15line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' This is the box that fired the event, and its new index is already in place.
        If (s16line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s16line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s16line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s17line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s17line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s17line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s18line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s18line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s18line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If (s19line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s19line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s19line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' This is the final block. After it, line1builder through line4builder hold counts that
        ' sum to twenty, ready for display.
        If (s20line.SelectedIndex = 0) Then
            line1builder += 1
        ElseIf (s20line.SelectedIndex = 1) Then
            line2builder += 1
        ElseIf (s20line.SelectedIndex = 2) Then
            line3builder += 1
        Else
            line4builder += 1
        End If

        ' The text format is the same as in the other two handlers. Changing it here alone would
        ' make the wording depend on which box was changed last.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' The colour rule is the same: exactly 5 is black and any other count is red. For example,
        ' an even 5, 5, 5, 5 split gives four black labels. Moving s16line from index 0 to index 1
        ' gives 4 and 6 and turns Label38 and Label39 red.
        If line1builder = 5 Then
            Label38.ForeColor = Color.Black
        Else
            Label38.ForeColor = Color.Red
        End If
        If line2builder = 5 Then
            Label39.ForeColor = Color.Black
        Else
            Label39.ForeColor = Color.Red
        End If
        If line3builder = 5 Then
            Label41.ForeColor = Color.Black
        Else
            Label41.ForeColor = Color.Red
        End If
        ' Label40 is updated last, but each label is set on its own, so the order of these four
        ' tests does not change the result.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub
End Class
