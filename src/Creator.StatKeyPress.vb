' Filters keystrokes in the Creator form's text boxes so that only characters of an expected kind
' reach them. Each handler runs on KeyPress, before the character is inserted, and rejects a key
' by setting e.Handled to True, which stops the text box from taking it. Three rules recur: digits
' only; digits plus the minus sign; and a name set of letters, digits, space, hyphen, apostrophe
' and parentheses. Backspace passes under every rule so entries stay editable. The handlers share
' no state and need no call order, but the many copies of each rule must be kept in step by hand.
Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One digit-only filter serves sixty-two boxes: the pim, points and shot boxes numbered 1 to
    ''' 20, and the two arena boxes. To put another box under this rule, add it to the Handles list.
    ''' The sender is never read, so every listed box is filtered identically.
    ''' </summary>
    Private Sub s20pim_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s20pim.KeyPress,
        s1pim.KeyPress, s2pim.KeyPress, s3pim.KeyPress, s4pim.KeyPress, s5pim.KeyPress, s6pim.KeyPress, s7pim.KeyPress, s8pim.KeyPress, s9pim.KeyPress, s10pim.KeyPress, s11pim.KeyPress, s12pim.KeyPress, s13pim.KeyPress, s14pim.KeyPress, s15pim.KeyPress, s16pim.KeyPress, s17pim.KeyPress, s18pim.KeyPress, s19pim.KeyPress,
        s1points.KeyPress, s2points.KeyPress, s3points.KeyPress, s4points.KeyPress, s5points.KeyPress, s6points.KeyPress, s7points.KeyPress, s8points.KeyPress, s9points.KeyPress, s10points.KeyPress, s11points.KeyPress, s12points.KeyPress, s13points.KeyPress, s14points.KeyPress, s15points.KeyPress, s16points.KeyPress, s17points.KeyPress, s18points.KeyPress, s19points.KeyPress, s20points.KeyPress,
        s1shot.KeyPress, s2shot.KeyPress, s3shot.KeyPress, s4shot.KeyPress, s5shot.KeyPress, s6shot.KeyPress, s7shot.KeyPress, s8shot.KeyPress, s9shot.KeyPress, s10shot.KeyPress, s11shot.KeyPress, s12shot.KeyPress, s13shot.KeyPress, s14shot.KeyPress, s15shot.KeyPress, s16shot.KeyPress, s17shot.KeyPress, s18shot.KeyPress, s19shot.KeyPress, s20shot.KeyPress, ArenaAttendance.KeyPress, ArenaCapacity.KeyPress
        ' Character code 8 is backspace, and leaving early lets it through so digits can be
        ' deleted. No other control character is exempted, so Enter and Ctrl-letter combinations,
        ' which arrive as codes below 32, fall through to the range test and are rejected.
        If Asc(e.KeyChar) = 8 Then Exit Sub
        ' Accepts only codes 48 through 57, the span from "0" to "9". For example, typing 7 gives
        ' code 55, which is inside the span, so the key is kept. Typing a gives 97 and is dropped.
        ' A minus sign (45) or a period (46) also fails, so typing alone can build only unsigned
        ' whole numbers here.
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            ' Blanking the character and marking the event handled together keep the rejected key
            ' out of the box. Handled is the flag the text box checks before inserting the
            ' character.
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each plus box has its own handler with this same body. Unlike the digit-only filter, it also
    ''' admits the minus sign, so a signed value can be typed.
    ''' </summary>
    Private Sub s1plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s1plus.KeyPress
        ' Keys.Back converts to character code 8, so backspace skips the test and is never
        ' blocked.
        If e.KeyChar <> ChrW(Keys.Back) Then
            ' Handled is assigned on every other key: True rejects it and False accepts it. For
            ' example, "-" or "4" yields False and is kept, while "x" yields True and is dropped.
            ' Char.IsDigit accepts any Unicode decimal digit, not only 0 to 9, so this rule is a
            ' little wider than the Asc range test used by the digit-only boxes. Each key is
            ' judged alone, without reading the box's current text.
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Same signed-number rule as s1plus. Any change to the rule has to be repeated in all twenty
    ''' plus handlers, because each box is wired to its own copy.
    ''' </summary>
    Private Sub s2plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s2plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s3plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s3plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Signed filter for s4plus: digits and "-" are kept, and backspace is passed before the test
    ''' runs.
    ''' </summary>
    Private Sub s4plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s4plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s5plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s5plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s6plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s6plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s7plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s7plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Signed filter for s8plus. Control codes other than backspace, such as Enter (13), reach the
    ''' test, fail it and are suppressed.
    ''' </summary>
    Private Sub s8plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s8plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s9plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s9plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s10plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s10plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s11plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s11plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Signed filter for s12plus, identical in behaviour to the other plus handlers.
    ''' </summary>
    Private Sub s12plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s12plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s13plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s13plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s14plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s14plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s15plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s15plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Signed filter for s16plus, with the same accepted set of digits, minus sign and backspace.
    ''' </summary>
    Private Sub s16plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s16plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s17plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s17plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s18plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s18plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    Private Sub s19plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s19plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' Last of the twenty signed filters. It ends the copied block that runs from s1plus through
    ''' s20plus.
    ''' </summary>
    Private Sub s20plus_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s20plus.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-")
        End If
    End Sub

    ''' <summary>
    ''' teampp has its own copy of the digit-only rule rather than joining the shared handler's
    ''' Handles list. Its behaviour is the same: backspace passes, codes 48 to 57 are kept, and
    ''' everything else is swallowed.
    ''' </summary>
    Private Sub teampp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles teampp.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digit-only filter for g1save. Because it is a separate copy, widening the shared rule above
    ''' would not change this box.
    ''' </summary>
    Private Sub g1save_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g1save.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    Private Sub g2save_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g2save.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digit-only filter for g3save, matching g1save and g2save.
    ''' </summary>
    Private Sub g3save_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g3save.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The gp boxes use the digit-only rule as well, so a minus sign typed here is rejected.
    ''' </summary>
    Private Sub g1gp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g1gp.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    Private Sub g2gp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g2gp.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digit-only filter for g3gp, the last copy of that rule in this file.
    ''' </summary>
    Private Sub g3gp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g3gp.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Not (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter: it keeps letters, digits, space, hyphen, apostrophe and parentheses, and drops
    ''' any other typed character.
    ''' </summary>
    Private Sub g1name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g1name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        ' Code 32 is the space. Exiting early accepts it, so names of several words can be typed,
        ' even though the range test below does not list the space.
        If Asc(e.KeyChar) = 32 Then Exit Sub
        ' The test checks the ASCII ranges a to z, A to Z and 0 to 9, plus four punctuation marks.
        ' For example, typing "(" gives code 40, which matches the parenthesis test, so it is
        ' kept. A period gives 46, which matches nothing, so it is rejected. Accented and other
        ' non-ASCII letters fall outside every range and are rejected too.
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            ' A rejected name character is blanked and marked handled, just as in the numeric
            ' filters.
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same name rule as g1name. The three g name boxes each carry their own copy.
    ''' </summary>
    Private Sub g2name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g2name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for g3name. Backspace and space are accepted by the early exits before the
    ''' character test runs.
    ''' </summary>
    Private Sub g3name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles g3name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' s1name gets the same name rule as the g name boxes, through its own handler rather than a
    ''' shared one.
    ''' </summary>
    Private Sub s1name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s1name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' DraftClassName uses the name rule as well, so punctuation such as "&amp;" or "." cannot be
    ''' typed into it.
    ''' </summary>
    Private Sub DraftClassName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DraftClassName.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for DCPlayerName. The character set is the same as for the other name boxes, so
    ''' any change to the allowed set belongs in every copy.
    ''' </summary>
    Private Sub DCPlayerName_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DCPlayerName.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s2name, starting the run of per-box copies that continues through s11name.
    ''' </summary>
    Private Sub s2name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s2name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s3name. Digits are accepted, so an entry like "Team 3" can be typed.
    ''' </summary>
    Private Sub s3name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s3name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s4name: code 8 and code 32 pass first, and then the shared range test
    ''' decides.
    ''' </summary>
    Private Sub s4name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s4name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s5name, identical to s1name.
    ''' </summary>
    Private Sub s5name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s5name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s6name. A typed hyphen (45) or apostrophe (39) matches its own equality test
    ''' and is kept.
    ''' </summary>
    Private Sub s6name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s6name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s7name, with the same early exits and character test.
    ''' </summary>
    Private Sub s7name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s7name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s8name. A tab or Enter typed as a character fails every test and is
    ''' suppressed.
    ''' </summary>
    Private Sub s8name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s8name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s9name, one more copy of the shared character set.
    ''' </summary>
    Private Sub s9name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s9name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s10name. Upper-case and lower-case letters are accepted through separate
    ''' ranges, 65 to 90 and 97 to 122.
    ''' </summary>
    Private Sub s10name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s10name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name filter for s11name. It is the last handler in the file, and no name boxes numbered
    ''' above 11 are wired to a filter here.
    ''' </summary>
    Private Sub s11name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles s11name.KeyPress
        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) = 32 Then Exit Sub
        If Not ((Asc(e.KeyChar) >= Asc("a") And Asc(e.KeyChar) <= Asc("z")) Or (Asc(e.KeyChar) >= Asc("A") And Asc(e.KeyChar) <= Asc("Z")) Or Asc(e.KeyChar) = Asc("-") Or Asc(e.KeyChar) = Asc("'") Or (Asc(e.KeyChar) >= Asc("0") And Asc(e.KeyChar) <= Asc("9")) Or Asc(e.KeyChar) = Asc("(") Or Asc(e.KeyChar) = Asc(")")) Then
            e.KeyChar = ChrW(0)
            e.Handled = True
        End If
    End Sub

End Class
