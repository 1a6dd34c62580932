Partial Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles s17line only. It recounts all twenty skaters from scratch and redraws the four line
    ''' labels. The s18line and s19line handlers have the same body, so any change to the counting
    ''' or the labels must be made in all three.
    ''' </summary>
    Private Sub s17line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s17line.SelectedIndexChanged
        ' The counters are not declared in this method, so they keep their values between events.
        ' Without this reset, each recount would add on top of the previous totals.
        line1builder = 0
        ' The four counters are reset together. If only some were cleared, the remaining ones
        ' would start from the last recount and the four totals would no longer add up to the
        ' twenty boxes.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' Reads the current SelectedIndex of every box, not just the sender. The result depends
        ' only on the present selections, not on which box changed or in what order.
        If s1line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            ' The Else takes every value not matched above. That includes -1, which a Windows
            ' Forms list control reports when nothing is selected, and any index of 3 or more. So
            ' with all twenty boxes unselected the counts come out 0/0/0/20.
            line4builder = line4builder + 1
        End If
        ' Each box has its own If/ElseIf/Else chain, and exactly one branch of a chain runs. Every
        ' box therefore adds one to exactly one counter, never zero and never two.
        If s2line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s2line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s2line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' s3line follows the same mapping as the two boxes before it. The blocks differ only in
        ' which box they read, so a change to the mapping has to be repeated in all twenty blocks.
        If s3line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s3line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s3line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s4line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s4line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s4line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The counters are only incremented, never decremented, so their values here are partial
        ' totals. Nothing between the reset and the label updates relies on them before s20line is
        ' counted.
        If s5line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s5line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s5line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s6line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s6line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s6line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s7line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s7line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s7line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s8line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s8line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s8line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s9line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s9line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s9line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The same pattern runs unchanged from s10line through s20line. Adding a box means adding
        ' one more block like this in each of the three handlers.
        If s10line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s10line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s10line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s11line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s11line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s11line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s12line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s12line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s12line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s13line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s13line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s13line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s14line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s14line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s14line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s15line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s15line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s15line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s16line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s16line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s16line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' This block reads the box that raised the event. It is counted exactly like the others,
        ' using the index the change has just set.
        If s17line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s17line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s17line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' s18line is read here even though this handler is wired only to s17line. That keeps the
        ' totals right when a different box changed earlier.
        If s18line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s18line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s18line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s19line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s19line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s19line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' s20line is the last box read. After this block each counter holds its final value for
        ' the label text and colours below.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        If line1builder = 5 Then
            ' Both branches set the colour on every recount, so a label that was red goes back to
            ' black once its line reaches 5 again.
            Label38.ForeColor = Color.Black
        Else
            Label38.ForeColor = Color.Red
        End If
        ' Each line's colour is decided only from its own counter. One line reaching 5 does not
        ' change how the other three labels are coloured.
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
            ' With a 5/5/5/5 split all four labels end black. Since the counts add up to twenty,
            ' if exactly one line is off by one, at least one other line must be off as well.
            Label40.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Handles s18line. The body matches the s17line and s19line handlers, and each must be kept in
    ''' step with the others.
    ''' </summary>
    Private Sub s18line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s18line.SelectedIndexChanged
        ' Resets the counters, which keep their values between events. Without this, counts would
        ' carry over from the last recount.
        line1builder = 0
        ' Zeroing inside the handler, rather than once, makes each event's totals independent of
        ' how many changes came before.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' Reads all twenty boxes, so the totals do not depend on which box fired the event.
        If s1line.SelectedIndex = 0 Then
            ' Same index-to-line mapping as in the s17line handler. Index 0 here must mean the
            ' same line as index 0 there, or the two handlers would report different totals for
            ' the same selections.
            line1builder = line1builder + 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s2line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s2line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s2line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s3line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s3line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s3line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s4line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s4line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s4line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s5line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s5line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s5line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The sixth box is handled by the same chain. The order of the blocks has no effect on the
        ' result, since each only adds one to a counter.
        If s6line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s6line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s6line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s7line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s7line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s7line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s8line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s8line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s8line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s9line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s9line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s9line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s10line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s10line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s10line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s11line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s11line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s11line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s12line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s12line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s12line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s13line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s13line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s13line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s14line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s14line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s14line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s15line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s15line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s15line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s16line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s16line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s16line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' Reading s17line here, in the handler for s18line, is what lets all three handlers arrive
        ' at the same totals from the same selections.
        If s17line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s17line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s17line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' This is the sender's own box. SelectedIndexChanged fires after the index has changed, so
        ' the new choice is the one counted.
        If s18line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s18line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s18line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s19line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s19line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s19line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' After s20line every box has been counted once. For example, twelve boxes at index 1 and
        ' eight unselected give 0/12/0/8.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' As in the other handlers, the & operator turns each count into label text.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' Red for any count other than exactly 5, whether above or below. The four counts always
        ' sum to 20.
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
            ' Every label receives both a new text and a new colour on each event, so the display
            ' always matches the latest recount.
            Label40.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Handles s19line. Same body as the s17line and s18line handlers, and edits must be applied to
    ''' all three.
    ''' </summary>
    Private Sub s19line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s19line.SelectedIndexChanged
        ' Resets the counters, which persist between events, before the recount.
        line1builder = 0
        ' Because the counters are shared by the three handlers, whichever handler ran last
        ' decides their values. Each handler starts from zero, so that does not affect its result.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' All twenty boxes are read, so the totals match the current selections whatever box
        ' changed.
        If s1line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s2line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s2line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s2line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s3line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s3line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s3line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s4line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s4line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s4line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s5line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s5line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s5line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s6line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s6line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s6line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s7line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s7line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s7line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' s8line is handled like every other box. No box is weighted differently, so each
        ' selection moves exactly one player.
        If s8line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s8line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s8line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s9line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s9line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s9line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s10line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s10line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s10line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s11line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s11line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s11line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s12line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s12line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s12line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s13line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s13line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s13line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s14line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s14line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s14line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s15line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s15line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s15line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s16line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s16line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s16line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' s17line and s18line are read here as well as this handler's own box. A change in any of
        ' the three updates the same four totals.
        If s17line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s17line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s17line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s18line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s18line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s18line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If s19line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s19line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s19line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The final box read, after which the four counters are complete and add up to twenty.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The text pattern LINE n: count PLAYERS (REQ 5) is identical in all three handlers.
        ' Changing the wording in only one would make the labels differ depending on which box
        ' changed last.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' Exact match on 5 only: 4 and 6 both show red. A 4/6/5/5 split marks Label38 and Label39.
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
End Class
