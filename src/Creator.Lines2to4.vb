Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recounts all twenty dropdowns whenever s2line changes. It ignores sender and reads every
    ''' dropdown's current selection, so the totals match the whole form no matter which control
    ''' raised the event.
    ''' </summary>
    Private Sub s2line_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s2line.SelectedIndexChanged

        ' The counters are not local to this method and keep their values between events. They
        ' must be zeroed before each recount, or every change would add another twenty onto the
        ' old totals.
        line1builder = 0
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' Each skater goes into exactly one branch of this If/ElseIf/Else, so the four totals
        ' always add up to twenty.
        If s1line.SelectedIndex = 0 Then
            ' Indices 0, 1 and 2 map to lines one, two and three, tested in that order so the
            ' first match wins. For example, if s1line shows index 0, line1builder goes from 0 to
            ' 1 and the other three branches are skipped.
            line1builder = line1builder + 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            ' The Else branch takes every other index, not only 3. An index of -1, which the
            ' dropdown reports when nothing is selected, also lands here, so an empty choice is
            ' counted as a line four skater.
            line4builder = line4builder + 1
        End If

        ' s2line is the control that raised this event. Its SelectedIndex already holds the new
        ' choice when SelectedIndexChanged fires, so this block counts the value the user just
        ' picked.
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

        ' Each block adds one to a single counter and reads nothing the others write, so the
        ' twenty blocks could run in any order and give the same totals.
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

        ' Example of a mixed form: if s1line to s10line all show index 1 and s11line to s20line
        ' all show index 2, line2builder and line3builder each end at 10, while lines one and four
        ' stay at 0.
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

        ' After this last block, each of the twenty dropdowns has been counted once, so the totals
        ' are complete and can be shown.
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

        ' Each label gets a colour in both branches on every run. A label that was red after an
        ' earlier event turns black again as soon as its total reaches five, and the other way
        ' round.
        If line1builder = 5 Then
            Label38.ForeColor = Color.Black
        Else
            ' Red marks any total other than five, whether too many or too few. For example, with
            ' lines at 6, 5, 5 and 4, Label38 and Label40 turn red while Label39 and Label41 stay
            ' black.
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
        ' An unselected dropdown counts toward line four, so this check can pass while skaters are
        ' still unassigned. Fifteen dropdowns split five each across indices 0, 1 and 2, plus five
        ' left with no selection, give four black labels.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Runs the same full recount when s3line changes. Because it starts from zero and reads all
    ''' twenty selections, it gives the same result as the s2line handler for the same form state.
    ''' </summary>
    Private Sub s3line_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s3line.SelectedIndexChanged

        ' Zero the counters first so the totals come only from the current selections and do not
        ' build on the previous count.
        line1builder = 0
        ' These counters are the same fields the s2line and s4line handlers write. After this
        ' runs, the fields hold this recount no matter which handler ran before.
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' Worked case: if all twenty dropdowns sit on index 0, every block takes its first branch,
        ' so line1builder ends at 20 and the other three stay at 0.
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

        ' s3line is the dropdown that raised this event. Its block is handled exactly like the
        ' other nineteen, with no extra weight for the changed control.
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

        ' Changing one dropdown moves exactly one skater. Going from index 0 to index 2 lowers
        ' line one's total by one and raises line three's by one, compared with the previous
        ' recount.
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

        ' s20line is counted here even though this handler runs only for s3line changes, so its
        ' current choice is included in the totals on every recount.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If

        ' The label text is rebuilt from the fresh totals each time and replaces whatever text was
        ' there, so the display never mixes counts from two different recounts.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"

        ' Black only when the total is exactly five. Any other total, high or low, shows red.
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
    ''' Runs the same full recount when s4line changes. Any change to counting or display has to be
    ''' made the same way in every handler, or the labels will show different results depending on
    ''' which dropdown the user last touched.
    ''' </summary>
    Private Sub s4line_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s4line.SelectedIndexChanged
        ' Reset before recounting. Without this step, the totals from the earlier event would
        ' carry over into this one.
        line1builder = 0
        ' Setting SelectedIndex from code also raises SelectedIndexChanged, so a change made to
        ' s4line by the program reruns this full recount just like a user's choice.
        line2builder = 0
        line3builder = 0
        line4builder = 0

        ' Indices are compared as plain integers. If a dropdown's list has more than four entries,
        ' every entry past index 2 goes to line four.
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

        ' Example: moving s4line from index 3 to index 1 takes one from line4builder's previous
        ' total and adds one to line2builder's, leaving the sum at twenty.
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

        ' The counting is a plain tally with no limit checks. A line can go above five, up to
        ' twenty, and its label simply shows that number in red.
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

        ' Example of an unbalanced form: if s1line to s17line show index 0 and s18line to s20line
        ' show index 3, line1builder ends at 17 and line4builder at 3. Lines two and three stay at
        ' 0, and every label turns red.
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

        ' With this final block, the four counters hold how many of the twenty dropdowns chose
        ' each line.
        If s20line.SelectedIndex = 0 Then
            line1builder = line1builder + 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder = line2builder + 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If

        ' Label41 and Label40 are swapped relative to line order, so line three's text goes to
        ' Label41 and line four's to Label40. The colour checks below follow the same pairing.
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"

        ' The four totals add to twenty, so all four labels are black only when every line has
        ' exactly five skaters.
        If line1builder = 5 Then
            ' The four colour checks are independent, and each label's colour depends only on its
            ' own total. With totals of 5, 5, 3 and 7, Label38 and Label39 are black while Label41
            ' and Label40 are red.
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
            ' Label40 is the line four label. Unselected dropdowns count toward line four, so they
            ' can push that total above five and turn this label red.
            Label40.ForeColor = Color.Red
        End If
    End Sub
End Class
