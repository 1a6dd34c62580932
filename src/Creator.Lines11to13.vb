Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when s11line changes and recounts all twenty skaters from scratch, not just the one
    ''' that moved. The result therefore depends only on the boxes' current selections, never on the
    ''' order of earlier changes. The s12line and s13line handlers repeat this body line for line,
    ''' so any change to the counting or the labels has to be made in all three.
    ''' </summary>
    Private Sub s11line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s11line.SelectedIndexChanged
        ' The counters are not local to this handler and keep their values between calls. They
        ' must be zeroed before counting, or each change would add another twenty on top of the
        ' previous totals.
        line1builder = 0
        ' line2builder is cleared together with line1builder so that all four counters start from
        ' the same baseline. If any one were left out, it would carry its previous total forward,
        ' the four would no longer sum to twenty, and that label would show more skaters than the
        ' boxes hold.
        line2builder = 0
        line3builder = 0
        ' After this line all four counters are zero, so only the twenty blocks below decide their
        ' values. Nothing left by an earlier run of this handler or of the s12line and s13line
        ' handlers reaches the labels.
        line4builder = 0
        ' The If/ElseIf/Else chain sends each box to exactly one counter. So the four counts
        ' always add up to twenty, one per skater.
        If s1line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If

        ' Every block has the same shape and differs only in the box it reads. Each branch only
        ' adds one, so the blocks could run in any order and the totals would be the same.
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
        ' The box that raised the event is read the same way as the others. The sender argument is
        ' not used, so the counts come only from each box's SelectedIndex.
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

        ' Worked example: s1line to s6line at index 0, s7line to s11line at 1, s12line to s16line
        ' at 2, and s17line to s20line at 3. After all twenty blocks the counters hold 6, 5, 5 and
        ' 4.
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

        ' Last of the twenty blocks. Adding a skater means adding a block in every handler, which
        ' also moves the total away from twenty and four lines of five.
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

        ' The four counts always total twenty, so if one line is not at five, at least one other
        ' line is off five too. A single red label therefore never appears alone. In the example,
        ' Label38 (6) and Label40 (4) turn red while Label39 and Label41 stay black.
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

        ' The colours are set on every run, not only when a count changes. A label that turned red
        ' earlier goes black again as soon as its count returns to five.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Same recount as the s11line handler, raised by s12line instead. Since all twenty boxes are
    ''' read every time, the labels come out the same whichever box fires.
    ''' </summary>
    Private Sub s12line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s12line.SelectedIndexChanged
        ' Zeroing first is required here for the same reason. The counters outlive the call and
        ' would otherwise accumulate.
        line1builder = 0
        ' The handler does not know which index s12line held before, so it cannot adjust one
        ' counter. It clears all four and recounts every box, which gives correct totals from any
        ' starting state.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' Each box again adds to exactly one counter, keeping the total at twenty.
        If s1line.SelectedIndex = 0 Then
            ' This block reads s1line even though s12line raised the event. If s12line moves from
            ' index 1 to index 0, the new split shows line2builder one lower and line1builder one
            ' higher than the previous run, yet neither counter is changed directly.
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

        ' The box that raised this event is counted here in its usual place among the twenty, with
        ' no special case. Its new selection is therefore counted exactly once.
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

        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The text is rebuilt in full from the fresh counts on each run. It never keeps a number
        ' left by an earlier handler, because all four labels are overwritten here before the
        ' colour checks.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"

        ' Black only at exactly five, red for any other count, matching the s11line handler.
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

        ' This check pairs line4builder with Label40, the same pairing the text assignment above
        ' uses. If the text and colour pairings ever differed, one line's label would be coloured
        ' by another line's count.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same recount again, raised by s13line. Keep this body in step with the other two handlers;
    ''' if one drifts, the labels would change depending on which box was last touched.
    ''' </summary>
    Private Sub s13line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s13line.SelectedIndexChanged
        ' Reset before recounting, since the counters keep their values from whichever handler ran
        ' last.
        line1builder = 0
        ' All four counters are reset here, even though s13line's change can only move one skater
        ' between two lines. Only a full recount keeps the result independent of which handler ran
        ' before.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' Each box still lands in exactly one of the four branches, so the counts sum to twenty.
        If s1line.SelectedIndex = 0 Then
            ' s1line is read first here, as in the other handlers. Because the counting only adds,
            ' starting from s1line or from s13line would give the same four totals.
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
        ' s11line is read here and also has its own handler. A change in s13line leaves s11line's
        ' contribution as it was, since its SelectedIndex is read afresh and lands in the same
        ' branch as before.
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

        ' The raising box is read here like the rest. Moving s13line from index 2 to index 3
        ' lowers line3builder by one and raises line4builder by one compared with the previous
        ' run, and the total stays twenty.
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

        ' After this block each of the twenty boxes has added exactly one to one counter. A quick
        ' check when editing is that line1builder + line2builder + line3builder + line4builder
        ' equals 20 at this point.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The labels are written before they are coloured, so the number and the colour shown
        ' always come from the same counts in this run.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"

        ' Five is the only value that gives black. A line at 4 or 6 turns red, the same as a line
        ' at 0 or 20.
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

        ' This is the last colour check, and the handler ends once all four labels are updated. No
        ' other form state is touched here, so the counters and these four labels are the only
        ' things each change of s13line affects.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub
End Class
