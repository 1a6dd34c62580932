' Drives the roster randomizer on the Creator form and sets hover help on several stat labels. A
' master checkbox shows or hides all randomizer controls: twenty skater row boxes, three goalie
' row boxes, three group toggles, a mode list and an action button. Each group toggle copies its
' own Checked state onto the rows it covers. The action button reads the mode list to pick which
' of three passes run (stat ratings, names, ages). Each pass touches only rows whose box is
' checked, filling that row's text boxes from shared fields set by the rating helpers, from the
' name lists, or from fresh draws of Dice.
Partial Public Class Creator
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The tooltip text is registered again on every mouse entry rather than once at load, and
    ''' SetToolTip replaces any earlier text for the same control, so the repeats do no harm.
    ''' Label31 further down carries the identical text, and so do the pairs Label19/Label29 and
    ''' Label21/Label27, so a wording change must be made in both handlers of a pair.
    ''' </summary>
    Private Sub Label17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseEnter
        Dim tipText As String
        tipText = "All goals and assists scored by a player this season for ALL teams he played."
        ToolTip1.SetToolTip(Label17, tipText)
    End Sub

    Private Sub Label19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label19.MouseEnter
        Dim tipText As String
        ' The 0-19 range in this text is advice shown to the user; these handlers do not hold any
        ' field to it.
        tipText = "Shooting percentage. If unavailable choose from 0-19. 19 = Elite scorer, 0 = Almost never scores"
        ToolTip1.SetToolTip(Label19, tipText)
    End Sub

    Private Sub Label21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label21.MouseEnter
        Dim tipText As String
        tipText = "Total Penalty Minutes"
        ToolTip1.SetToolTip(Label21, tipText)
    End Sub

    ''' <summary>
    ''' Duplicate of the Label17 handler for a second label; keep the two strings in step.
    ''' </summary>
    Private Sub Label31_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label31.MouseEnter
        Dim tipText As String
        tipText = "All goals and assists scored by a player this season for ALL teams he played."
        ToolTip1.SetToolTip(Label31, tipText)
    End Sub

    Private Sub Label29_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label29.MouseEnter
        Dim tipText As String
        tipText = "Shooting percentage. If unavailable choose from 0-19. 19 = Elite scorer, 0 = Almost never scores"
        ToolTip1.SetToolTip(Label29, tipText)
    End Sub

    Private Sub Label27_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label27.MouseEnter
        Dim tipText As String
        tipText = "Total Penalty Minutes"
        ToolTip1.SetToolTip(Label27, tipText)
    End Sub

    ''' <summary>
    ''' Label35 has no twin handler in this file, unlike the three pairs above.
    ''' </summary>
    Private Sub Label35_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label35.MouseEnter
        Dim tipText As String
        tipText = "Games Played"
        ToolTip1.SetToolTip(Label35, tipText)
    End Sub

    Private Sub Label37_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label37.MouseEnter
        Dim tipText As String
        ' As with the shooting tip, the 0-27 range is only guidance in the text and is not checked
        ' anywhere here.
        tipText = "If you don't have the data, use 0-27.  0 is worst, 27 is unstoppable team power play"
        ToolTip1.SetToolTip(Label37, tipText)
    End Sub

    ''' <summary>
    ''' Group toggle for skater rows 1 to 10. It is one-way: the rows follow the toggle, but
    ''' checking or unchecking a single row never updates the toggle. Windows Forms raises
    ''' CheckedChanged only when a value really changes, so rows already in the target state are
    ''' left alone.
    ''' </summary>
    Private Sub randomtop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles randomtop.CheckedChanged
        If randomtop.Checked = True Then
            random1.Checked = True
            random2.Checked = True
            random3.Checked = True
            random4.Checked = True
            random5.Checked = True
            random6.Checked = True
            random7.Checked = True
            random8.Checked = True
            random9.Checked = True
            random10.Checked = True
        Else
            random1.Checked = False
            random2.Checked = False
            random3.Checked = False
            random4.Checked = False
            random5.Checked = False
            random6.Checked = False
            random7.Checked = False
            random8.Checked = False
            random9.Checked = False
            random10.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for skater rows 11 to 20. Together with randomtop it covers all twenty skater
    ''' rows, and each half can be switched without touching the other.
    ''' </summary>
    Private Sub randombot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles randombot.CheckedChanged
        If randombot.Checked = True Then
            random11.Checked = True
            random12.Checked = True
            random13.Checked = True
            random14.Checked = True
            random15.Checked = True
            random16.Checked = True
            random17.Checked = True
            random18.Checked = True
            random19.Checked = True
            random20.Checked = True
        Else
            random11.Checked = False
            random12.Checked = False
            random13.Checked = False
            random14.Checked = False
            random15.Checked = False
            random16.Checked = False
            random17.Checked = False
            random18.Checked = False
            random19.Checked = False
            random20.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Goalie toggle, covering only randomg1 to randomg3, which select goalie rows g1 to g3 in
    ''' Randomaction_Click.
    ''' </summary>
    Private Sub randomgs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles randomgs.CheckedChanged
        If randomgs.Checked = True Then
            randomg1.Checked = True
            randomg2.Checked = True
            randomg3.Checked = True
        Else
            randomg1.Checked = False
            randomg2.Checked = False
            randomg3.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Shows or hides the whole randomizer. Only Visible changes here. The Checked state of every
    ''' row box survives while hidden, so showing the controls again brings back the earlier
    ''' selection.
    ''' </summary>
    Private Sub randomcheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles randomcheck.CheckedChanged
        If randomcheck.Checked = True Then
            random1.Visible = True
            random2.Visible = True
            random3.Visible = True
            randomg1.Visible = True
            randomg2.Visible = True
            randomg3.Visible = True
            random4.Visible = True
            random5.Visible = True
            random6.Visible = True
            random7.Visible = True
            random8.Visible = True
            random9.Visible = True
            random10.Visible = True
            random11.Visible = True
            random12.Visible = True
            random13.Visible = True
            random14.Visible = True
            random15.Visible = True
            random16.Visible = True
            random17.Visible = True
            random18.Visible = True
            random19.Visible = True
            random20.Visible = True
            randomtop.Visible = True
            randombot.Visible = True
            randomgs.Visible = True
            Randomaction.Visible = True
            ' Each time the randomizer is shown, the mode list is reset to index 6, which makes
            ' Randomaction_Click run all three passes. Any mode the user picked before is replaced
            ' by it.
            randomtype.SelectedIndex = 6
            randomtype.Visible = True
        Else
            random1.Visible = False
            random2.Visible = False
            random3.Visible = False
            random4.Visible = False
            random5.Visible = False
            random6.Visible = False
            random7.Visible = False
            random8.Visible = False
            random9.Visible = False
            random10.Visible = False
            random11.Visible = False
            random12.Visible = False
            random13.Visible = False
            random14.Visible = False
            random15.Visible = False
            random16.Visible = False
            random17.Visible = False
            random18.Visible = False
            random19.Visible = False
            random20.Visible = False
            randomtop.Visible = False
            randombot.Visible = False
            randomgs.Visible = False
            randomg1.Visible = False
            randomg2.Visible = False
            randomg3.Visible = False
            Randomaction.Visible = False
            randomtype.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs up to three independent passes, chosen by randomtype.SelectedIndex: ratings for 0, 1, 4
    ''' or 6; names for 1, 3, 5 or 6; ages for 2, 3, 4 or 6. For example, index 4 rewrites ratings
    ''' and ages but keeps existing names, and index 5 rewrites names only. Each index from 0 to 6
    ''' runs at least one pass. With no selection (-1) the click changes nothing. A new mode needs
    ''' its index added to each condition whose pass it should trigger.
    ''' </summary>
    Private Sub Randomaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Randomaction.Click
        If randomtype.SelectedIndex = 0 Or randomtype.SelectedIndex = 1 Or randomtype.SelectedIndex = 4 Or randomtype.SelectedIndex = 6 Then
            If random1.Checked = True Then
                ' randomplayerratings is called once per checked row, just before that row's four
                ' boxes are read. Each row therefore gets whatever values that call leaves in
                ' randomPnumber, randomSHnumber, randomPMnumber and randomPIMnumber. Reading the
                ' fields without the call would copy the previous row's values.
                randomplayerratings()
                ' Row 1's points, shot, plus and pim boxes map one to one onto the four shared
                ' fields. The same mapping repeats unchanged for rows 2 to 20, so a new rating
                ' field must be added to all twenty blocks.
                s1points.Text = randomPnumber
                s1shot.Text = randomSHnumber
                s1plus.Text = randomPMnumber
                s1pim.Text = randomPIMnumber
            End If
            If random2.Checked = True Then
                randomplayerratings()
                s2points.Text = randomPnumber
                s2shot.Text = randomSHnumber
                s2plus.Text = randomPMnumber
                s2pim.Text = randomPIMnumber
            End If
            If random3.Checked = True Then
                randomplayerratings()
                s3points.Text = randomPnumber
                s3shot.Text = randomSHnumber
                s3plus.Text = randomPMnumber
                s3pim.Text = randomPIMnumber
            End If
            If random4.Checked = True Then
                randomplayerratings()
                s4points.Text = randomPnumber
                s4shot.Text = randomSHnumber
                s4plus.Text = randomPMnumber
                s4pim.Text = randomPIMnumber
            End If
            If random5.Checked = True Then
                randomplayerratings()
                s5points.Text = randomPnumber
                s5shot.Text = randomSHnumber
                s5plus.Text = randomPMnumber
                s5pim.Text = randomPIMnumber
            End If
            If random6.Checked = True Then
                randomplayerratings()
                s6points.Text = randomPnumber
                s6shot.Text = randomSHnumber
                s6plus.Text = randomPMnumber
                s6pim.Text = randomPIMnumber
            End If
            If random7.Checked = True Then
                randomplayerratings()
                s7points.Text = randomPnumber
                s7shot.Text = randomSHnumber
                s7plus.Text = randomPMnumber
                s7pim.Text = randomPIMnumber
            End If
            If random8.Checked = True Then
                randomplayerratings()
                s8points.Text = randomPnumber
                s8shot.Text = randomSHnumber
                s8plus.Text = randomPMnumber
                s8pim.Text = randomPIMnumber
            End If
            If random9.Checked = True Then
                randomplayerratings()
                s9points.Text = randomPnumber
                s9shot.Text = randomSHnumber
                s9plus.Text = randomPMnumber
                s9pim.Text = randomPIMnumber
            End If
            If random10.Checked = True Then
                randomplayerratings()
                s10points.Text = randomPnumber
                s10shot.Text = randomSHnumber
                s10plus.Text = randomPMnumber
                s10pim.Text = randomPIMnumber
            End If
            ' Rows 11 to 20 follow the same pattern as rows 1 to 10. Their boxes are driven by
            ' randombot rather than randomtop, but the ratings logic makes no distinction between
            ' the halves.
            If random11.Checked = True Then
                randomplayerratings()
                s11points.Text = randomPnumber
                s11shot.Text = randomSHnumber
                s11plus.Text = randomPMnumber
                s11pim.Text = randomPIMnumber
            End If
            If random12.Checked = True Then
                randomplayerratings()
                s12points.Text = randomPnumber
                s12shot.Text = randomSHnumber
                s12plus.Text = randomPMnumber
                s12pim.Text = randomPIMnumber
            End If
            If random13.Checked = True Then
                randomplayerratings()
                s13points.Text = randomPnumber
                s13shot.Text = randomSHnumber
                s13plus.Text = randomPMnumber
                s13pim.Text = randomPIMnumber
            End If
            If random14.Checked = True Then
                randomplayerratings()
                s14points.Text = randomPnumber
                s14shot.Text = randomSHnumber
                s14plus.Text = randomPMnumber
                s14pim.Text = randomPIMnumber
            End If
            If random15.Checked = True Then
                randomplayerratings()
                s15points.Text = randomPnumber
                s15shot.Text = randomSHnumber
                s15plus.Text = randomPMnumber
                s15pim.Text = randomPIMnumber
            End If
            If random16.Checked = True Then
                randomplayerratings()
                s16points.Text = randomPnumber
                s16shot.Text = randomSHnumber
                s16plus.Text = randomPMnumber
                s16pim.Text = randomPIMnumber
            End If
            If random17.Checked = True Then
                randomplayerratings()
                s17points.Text = randomPnumber
                s17shot.Text = randomSHnumber
                s17plus.Text = randomPMnumber
                s17pim.Text = randomPIMnumber
            End If
            If random18.Checked = True Then
                randomplayerratings()
                s18points.Text = randomPnumber
                s18shot.Text = randomSHnumber
                s18plus.Text = randomPMnumber
                s18pim.Text = randomPIMnumber
            End If
            If random19.Checked = True Then
                randomplayerratings()
                s19points.Text = randomPnumber
                s19shot.Text = randomSHnumber
                s19plus.Text = randomPMnumber
                s19pim.Text = randomPIMnumber
            End If
            If random20.Checked = True Then
                randomplayerratings()
                s20points.Text = randomPnumber
                s20shot.Text = randomSHnumber
                s20plus.Text = randomPMnumber
                s20pim.Text = randomPIMnumber
            End If
            ' Goalie rows use a separate helper, randomgoalieratings, and copy only its two
            ' fields: randomSVnumber into the save box and randomGPnumber into the games played
            ' box. Like the skater helper, it is called again for each checked goalie row.
            If randomg1.Checked = True Then
                randomgoalieratings()
                g1save.Text = randomSVnumber
                g1gp.Text = randomGPnumber
            End If
            If randomg2.Checked = True Then
                randomgoalieratings()
                g2save.Text = randomSVnumber
                g2gp.Text = randomGPnumber
            End If
            If randomg3.Checked = True Then
                randomgoalieratings()
                g3save.Text = randomSVnumber
                g3gp.Text = randomGPnumber
            End If
        End If
        ' Name pass. Each name uses two separate draws: an index into firstname with upper bound
        ' jcrew - 1, and an index into lastname with upper bound LN - 1. The two parts are joined
        ' by a single space. Because the draws are independent, two rows can share a first or last
        ' name, or even the whole name. firstname and lastname must have an entry at every index
        ' Dice can return for those bounds, or the lookup fails.
        If randomtype.SelectedIndex = 1 Or randomtype.SelectedIndex = 3 Or randomtype.SelectedIndex = 5 Or randomtype.SelectedIndex = 6 Then
            If random1.Checked = True Then s1name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random2.Checked = True Then s2name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random3.Checked = True Then s3name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random4.Checked = True Then s4name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random5.Checked = True Then s5name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random6.Checked = True Then s6name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random7.Checked = True Then s7name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random8.Checked = True Then s8name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random9.Checked = True Then s9name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random10.Checked = True Then s10name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random11.Checked = True Then s11name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random12.Checked = True Then s12name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random13.Checked = True Then s13name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random14.Checked = True Then s14name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random15.Checked = True Then s15name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random16.Checked = True Then s16name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random17.Checked = True Then s17name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random18.Checked = True Then s18name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random19.Checked = True Then s19name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If random20.Checked = True Then s20name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            ' Goalie rows draw from the same firstname and lastname lists and the same bounds as
            ' skater rows.
            If randomg1.Checked = True Then g1name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If randomg2.Checked = True Then g2name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
            If randomg3.Checked = True Then g3name.Text = firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1))
        End If
        ' Age pass. Each checked row gets its own draw, written straight into Text through VB's
        ' implicit number-to-string conversion. Skater rows use bounds 18 and 35.
        If randomtype.SelectedIndex = 2 Or randomtype.SelectedIndex = 3 Or randomtype.SelectedIndex = 4 Or randomtype.SelectedIndex = 6 Then
            If random1.Checked = True Then s1age.Text = Dice.Next(18, 35)
            If random2.Checked = True Then s2age.Text = Dice.Next(18, 35)
            If random3.Checked = True Then s3age.Text = Dice.Next(18, 35)
            If random4.Checked = True Then s4age.Text = Dice.Next(18, 35)
            If random5.Checked = True Then s5age.Text = Dice.Next(18, 35)
            If random6.Checked = True Then s6age.Text = Dice.Next(18, 35)
            If random7.Checked = True Then s7age.Text = Dice.Next(18, 35)
            If random8.Checked = True Then s8age.Text = Dice.Next(18, 35)
            If random9.Checked = True Then s9age.Text = Dice.Next(18, 35)
            If random10.Checked = True Then s10age.Text = Dice.Next(18, 35)
            If random11.Checked = True Then s11age.Text = Dice.Next(18, 35)
            If random12.Checked = True Then s12age.Text = Dice.Next(18, 35)
            If random13.Checked = True Then s13age.Text = Dice.Next(18, 35)
            If random14.Checked = True Then s14age.Text = Dice.Next(18, 35)
            If random15.Checked = True Then s15age.Text = Dice.Next(18, 35)
            If random16.Checked = True Then s16age.Text = Dice.Next(18, 35)
            If random17.Checked = True Then s17age.Text = Dice.Next(18, 35)
            If random18.Checked = True Then s18age.Text = Dice.Next(18, 35)
            If random19.Checked = True Then s19age.Text = Dice.Next(18, 35)
            If random20.Checked = True Then s20age.Text = Dice.Next(18, 35)
            ' Goalie rows use a higher window, bounds 21 and 40, so changing one group's age range
            ' does not affect the other.
            If randomg1.Checked = True Then g1age.Text = Dice.Next(21, 40)
            If randomg2.Checked = True Then g2age.Text = Dice.Next(21, 40)
            If randomg3.Checked = True Then g3age.Text = Dice.Next(21, 40)
        End If
    End Sub

End Class
