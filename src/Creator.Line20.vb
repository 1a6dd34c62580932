Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recounts all twenty skater line boxes from scratch, but only when the twentieth box changes,
    ''' so the labels show the state of every box at that moment.
    ''' </summary>
    Private Sub s20line_SelectedIndexChanged(sender As Object, e As EventArgs) Handles s20line.SelectedIndexChanged
        ' The counters are reset first because the totals are rebuilt from the current selections
        ' rather than adjusted by the one change.
        line1builder = 0
        ' The counters are class fields rather than locals, so after this handler returns they
        ' keep the totals from the last recount until the next recount overwrites them.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' Each of the twenty blocks adds exactly one to one counter, so the four counts always sum
        ' to 20, for example 4, 5, 5 and 6.
        If s1line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s1line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s2line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s2line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s2line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s3line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s3line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s3line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s4line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s4line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s4line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s5line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s5line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s5line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' The blocks are independent, since each only adds one to a counter, so the totals come
        ' out the same whatever order the boxes are read in.
        If s6line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s6line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s6line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s7line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s7line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s7line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s8line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s8line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s8line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s9line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s9line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s9line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s10line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s10line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s10line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s11line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s11line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s11line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s12line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s12line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s12line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s13line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s13line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s13line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s14line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s14line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s14line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s15line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s15line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s15line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s16line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s16line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s16line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s17line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s17line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s17line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        If s18line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s18line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s18line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' Boxes one through nineteen are read from their current state rather than tracked from
        ' earlier events, so a change made to them since the last recount is still counted here.
        If s19line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s19line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s19line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        ' The box that raised the event is counted like the others, using its new selection.
        If s20line.SelectedIndex = 0 Then
            line1builder += 1
        ElseIf s20line.SelectedIndex = 1 Then
            line2builder += 1
        ElseIf s20line.SelectedIndex = 2 Then
            line3builder += 1
        Else
            line4builder += 1
        End If
        Label38.Text = "LINE 1: " & line1builder & " PLAYERS (REQ 5)"
        Label39.Text = "LINE 2: " & line2builder & " PLAYERS (REQ 5)"
        Label41.Text = "LINE 3: " & line3builder & " PLAYERS (REQ 5)"
        Label40.Text = "LINE 4: " & line4builder & " PLAYERS (REQ 5)"
        ' Only exactly five passes, so both a short line such as 4 and an overfull line such as 6
        ' are shown in red.
        If line1builder = 5 Then
            ' The four counts always total 20, so all four labels turn black only when every line
            ' has exactly five. A line of 6 forces some other line below 5, so at least two labels
            ' are red at once.
            Label38.ForeColor = Color.Black
        Else
            ' The colour is set in both branches, so a label left red by an earlier recount goes
            ' back to black once its line reaches five.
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
