Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the name filter. Backspace (8) always passes so the user can still delete. Any other
    ''' key is kept only if it is a space (32), a to z (97 to 122), A to Z (65 to 90), a digit (48
    ''' to 57), a hyphen (45), an apostrophe (39) or a parenthesis (40, 41).
    ''' </summary>
    Private Sub s12name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s12name.KeyPress
        ' The backspace test wraps the other two, so code 8 skips every check and reaches the text
        ' box untouched. Ctrl+H also arrives as code 8 and passes in the same way.
        If Asc(e.KeyChar) <> 8 Then
            ' The empty Then branch accepts a space by doing nothing and leaving the key to the
            ' text box.
            If Asc(e.KeyChar) = 32 Then
            Else
                ' The letter tests are plain ASCII ranges, so accented letters and every other
                ' symbol are dropped. Every control character other than backspace, such as Enter
                ' (13), is dropped too.
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    ' Setting Handled to True is what stops the text box from inserting the
                    ' rejected key. KeyChar is also cleared to ChrW(0).
                    e.KeyChar = ChrW(0)
                    ' A refusal affects this one keystroke only. Text already in the box is left
                    ' as it is, and the filter keeps no state from one key to the next.
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    'NAME LETTERS ONLY'

    Private Sub s13name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s13name.KeyPress
        ' This uses the same rules as the s12name filter. The handlers for s12name to s20name are
        ' separate copies, so change all of them together or the name boxes will accept different
        ' characters.
        If Asc(e.KeyChar) <> 8 Then
            ' The space has to be tested before the main condition because 32 is in none of its
            ' ranges. Without this branch, names could not contain spaces.
            If Asc(e.KeyChar) = 32 Then
            Else
                ' Some worked cases: '(' is 40 and ')' is 41, so both pass. The neighbours just
                ' outside the listed ranges are refused: '.' (46) sits just past the hyphen at 45,
                ' '/' (47) sits just below the digits at 48, '@' (64) sits just below 'A', and '['
                ' (91) sits just above 'Z'. VB And and Or evaluate both sides, so every comparison
                ' runs. To accept another character, add one more Or term inside the Not.
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    ' Clearing KeyChar means any handler that reads this event after this one sees
                    ' code 0 and not the refused key.
                    e.KeyChar = ChrW(0)
                    ' Accepted keys leave Handled at its default of False, so the accept path
                    ' needs no assignment at all.
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause is the only thing that ties this copy to s14name. A name box without such
    ''' a handler would accept every character.
    ''' </summary>
    Private Sub s14name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s14name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            ' The space branch is empty here as well, and the space goes through to the box
            ' exactly as in s12name.
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digits pass in names too, so an entry such as "Player 2" is accepted one character at a
    ''' time.
    ''' </summary>
    Private Sub s15name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s15name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                ' The ranges are inclusive at both ends, so changing any >= or <= to > or < would
                ' drop '0', '9', 'a', 'z', 'A' or 'Z' from the accepted set.
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Upper case (65 to 90) and lower case (97 to 122) are separate ranges because the codes from
    ''' 91 to 96 lie between them. Those are symbols such as the brackets and the underscore, and
    ''' the filter refuses them.
    ''' </summary>
    Private Sub s16name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s16name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Apostrophes (39) and hyphens (45) are accepted, so these boxes can hold names joined by a
    ''' hyphen or containing an apostrophe.
    ''' </summary>
    Private Sub s17name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s17name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The filter checks characters only. It sets no length limit and does not require a letter, so
    ''' a box may be left empty or hold only spaces.
    ''' </summary>
    Private Sub s18name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s18name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text assigned to the Text property in code does not raise KeyPress, so it does not pass
    ''' through this filter.
    ''' </summary>
    Private Sub s19name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s19name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl plus a letter produces control codes from 1 to 26. Apart from Ctrl+H, which gives 8,
    ''' all of them fall into the refused set.
    ''' </summary>
    Private Sub s20name_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s20name.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) = 32 Then
            Else
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39 Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41) Then
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the age filter. Only backspace (8) and the digits 0 to 9 (48 to 57) pass, so spaces,
    ''' signs and decimal points are refused. It limits characters only: an empty box or a long run
    ''' of digits still gets through.
    ''' </summary>
    Private Sub g1age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g1age.KeyPress
        ' '0' (48) and '9' (57) are the inclusive ends of the test. The characters just outside
        ' them, '/' (47) and ':' (58), are refused.
        If Asc(e.KeyChar) <> 8 Then
            ' These are the same digit bounds as in the name filter. Ages have no separate range
            ' for letters or punctuation.
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    'NUMBERS ONLY FOR AGES'

    Private Sub g2age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g2age.KeyPress
        ' This uses the same rules as g1age. The handlers for g1age to g3age and s1age to s20age
        ' are separate copies, so change all of them together to keep every age box filtering
        ' alike.
        If Asc(e.KeyChar) <> 8 Then
            ' Each digit is checked on its own, so leading zeros pass and a value such as 007 can
            ' be typed.
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The g boxes and s boxes follow one rule, but each box still needs its own handler line bound
    ''' through Handles.
    ''' </summary>
    Private Sub g3age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g3age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Space (32) is below 48 and falls outside the digit range, which is where the age filter
    ''' differs from the name filter.
    ''' </summary>
    Private Sub s1age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s1age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Backspace is the only editing key tested here. Delete and the arrow keys produce no KeyPress
    ''' character, so they keep working without any check.
    ''' </summary>
    Private Sub s2age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s2age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s3age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s3age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' For '5' (53), the test 53 &gt;= 48 And 53 &lt;= 57 holds, so the Not is False and the key
    ''' goes into the box.
    ''' </summary>
    Private Sub s4age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s4age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s5age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s5age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' For 'a' (97), 97 &lt;= 57 fails, so the Not is True and the key is refused.
    ''' </summary>
    Private Sub s6age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s6age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s7age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s7age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s8age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s8age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s9age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s9age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pasted text does not arrive as separate KeyPress events, so this per-key check does not see
    ''' it.
    ''' </summary>
    Private Sub s10age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s10age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s11age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s11age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s12age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s12age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) and Tab (9) are below 48 as well. If either reaches KeyPress for this box, it is
    ''' refused like any other non-digit.
    ''' </summary>
    Private Sub s13age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s13age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s14age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s14age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s15age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s15age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s16age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s16age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s17age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s17age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s18age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s18age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s19age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s19age.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub s20age_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s20age.KeyPress
        ' This is the last of the age copies, and it keeps the same two-step shape: a backspace
        ' pass-through first, then the digit range.
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Raised by s1line. It recounts all twenty line boxes from scratch rather than adjusting by
    ''' the one box that changed, so the counts always match what the boxes show.
    ''' </summary>
    Private Sub s1line_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s1line.SelectedIndexChanged
        ' The four counts are kept outside this method, so they must be zeroed before the recount.
        ' Without this, each change would add another twenty players on top of the previous
        ' totals.
        line1builder = 0
        ' The recount runs only when s1line raises SelectedIndexChanged, because s1line is the
        ' only control in the Handles clause. A choice in s2line to s20line does not rerun it, so
        ' the labels reflect the other boxes as they stood at the last s1line change. The event is
        ' also raised when code sets s1line.SelectedIndex.
        line2builder = 0
        line3builder = 0
        line4builder = 0
        ' SelectedIndex is -1 when nothing is chosen. An unset box therefore fails all three tests
        ' and lands in the Else branch, and so does any index of 3 or more.
        If (s1line.SelectedIndex = 0) Then
            ' Each box adds one to exactly one of the four counters, so the four counts always
            ' total 20.
            line1builder = line1builder + 1
        ElseIf (s1line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s1line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' The blocks for s2line to s20line repeat the same mapping. For example, if s1line to
        ' s5line are at index 0 and the other fifteen are unset, the counts come out 5, 0, 0, 15.
        If (s2line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s2line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s2line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s3line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s3line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s3line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s4line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s4line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s4line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s5line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s5line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s5line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s6line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s6line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s6line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s7line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s7line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s7line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s8line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s8line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s8line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s9line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s9line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s9line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' Every block only adds, so the order of the twenty blocks does not change the totals.
        If (s10line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s10line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s10line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s11line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s11line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s11line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s12line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s12line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s12line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s13line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s13line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s13line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s14line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s14line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s14line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s15line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s15line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s15line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s16line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s16line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s16line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s17line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s17line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s17line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s18line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s18line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s18line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        If (s19line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s19line.SelectedIndex = 1) Then
            line2builder = line2builder + 1
        ElseIf s19line.SelectedIndex = 2 Then
            line3builder = line3builder + 1
        Else
            line4builder = line4builder + 1
        End If
        ' This block makes the twentieth increment. The labels below are written only after all
        ' four counts are final.
        If (s20line.SelectedIndex = 0) Then
            line1builder = line1builder + 1
        ElseIf (s20line.SelectedIndex = 1) Then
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
        ' A count is black only at exactly 5; too few and too many both turn it red. For example,
        ' counts of 5, 6, 5 and 4 give black, red, black and red.
        If line1builder = 5 Then
            ' Each label's color is set on every pass, in both branches, so a label that was red
            ' turns black again as soon as its count reaches 5.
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
        ' The counts always total 20, and black needs exactly 5 for each line. So if one count is
        ' not 5, at least one other count is not 5 either, and the labels can only be all black
        ' together.
        If line4builder = 5 Then
            Label40.ForeColor = Color.Black
        Else
            Label40.ForeColor = Color.Red
        End If
    End Sub
End Class
